Option Strict Off
Option Explicit On

Imports System.Data.Entity.Core.Metadata.Edm
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses

<Assembly: EdmSchemaAttribute()>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_IncidenciasLecturaRecaudacion_IncidenciasLecturaRecaudacion", "ficherosrecaudadoras", RelationshipMultiplicity.ZeroOrOne, GetType(ficherosrecaudadoras), "incidenciaslecturasrecaudaciones", RelationshipMultiplicity.Many, GetType(incidenciaslecturasrecaudaciones), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_IncidenciasLecturasLiquidaciones_liquidaciones", "liquidaciones", RelationshipMultiplicity.ZeroOrOne, GetType(liquidaciones), "incidenciaslecturasliquidaciones", RelationshipMultiplicity.Many, GetType(incidenciaslecturasliquidaciones), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_IncidenciasLecturasLiquidaciones_usuarios", "usuarios", RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "incidenciaslecturasliquidaciones", RelationshipMultiplicity.Many, GetType(incidenciaslecturasliquidaciones), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_IncidenciasLecturasLiquidaciones_usuarios1", "usuarios", RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "incidenciaslecturasliquidaciones", RelationshipMultiplicity.Many, GetType(incidenciaslecturasliquidaciones), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_IncidenciasLecturasRecaudaciones_usuarios", "usuarios", RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "incidenciaslecturasrecaudaciones", RelationshipMultiplicity.Many, GetType(incidenciaslecturasrecaudaciones), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_IncidenciasLecturasRecaudaciones_usuarios1", "usuarios", RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "incidenciaslecturasrecaudaciones", RelationshipMultiplicity.Many, GetType(incidenciaslecturasrecaudaciones), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_conciliaciones_entidades", "entidades", RelationshipMultiplicity.One, GetType(entidades), "conciliaciones", RelationshipMultiplicity.Many, GetType(conciliaciones), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_conciliaciones_facturas", "facturas", RelationshipMultiplicity.ZeroOrOne, GetType(facturas), "conciliaciones", RelationshipMultiplicity.Many, GetType(conciliaciones), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_enumeraciones_entidades", "enumeraciones", RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "entidades", RelationshipMultiplicity.Many, GetType(entidades), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_ficherosconfiguracion_usuarios", "usuarios", RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "ficherosconfiguracion", RelationshipMultiplicity.Many, GetType(ficherosconfiguracion), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_ficherosrecaudadoras_maquinasrecaudadoras", "maquinasrecaudadoras", RelationshipMultiplicity.One, GetType(maquinasrecaudadoras), "ficherosrecaudadoras", RelationshipMultiplicity.Many, GetType(ficherosrecaudadoras), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_incidenciaslecturasrecaudaciones_recaudaciones", "recaudaciones", RelationshipMultiplicity.ZeroOrOne, GetType(recaudaciones), "incidenciaslecturasrecaudaciones", RelationshipMultiplicity.Many, GetType(incidenciaslecturasrecaudaciones), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_liquidaciones_conciliaciones", "conciliaciones", RelationshipMultiplicity.ZeroOrOne, GetType(conciliaciones), "liquidaciones", RelationshipMultiplicity.Many, GetType(liquidaciones), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_liquidaciones_entidades", "entidades", RelationshipMultiplicity.ZeroOrOne, GetType(entidades), "liquidaciones", RelationshipMultiplicity.Many, GetType(liquidaciones), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_liquidaciones_enumeraciones", "enumeraciones", RelationshipMultiplicity.One, GetType(enumeraciones), "liquidaciones", RelationshipMultiplicity.Many, GetType(liquidaciones), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_liquidaciones_enumeraciones1", "enumeraciones", RelationshipMultiplicity.One, GetType(enumeraciones), "liquidaciones", RelationshipMultiplicity.Many, GetType(liquidaciones), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_liquidacionestalonarios_liquidaciones", "liquidaciones", RelationshipMultiplicity.One, GetType(liquidaciones), "liquidacionestalonarios", RelationshipMultiplicity.Many, GetType(liquidacionestalonarios), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_liquidacionestalonarios_talonarios", "talonarios", RelationshipMultiplicity.One, GetType(talonarios), "liquidacionestalonarios", RelationshipMultiplicity.Many, GetType(liquidacionestalonarios), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_plantillas_ficheros", "ficheros", RelationshipMultiplicity.ZeroOrOne, GetType(ficheros), "plantillas", RelationshipMultiplicity.Many, GetType(plantillas), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_recaudaciones_Operador", "entidades", RelationshipMultiplicity.ZeroOrOne, GetType(entidades), "recaudaciones", RelationshipMultiplicity.Many, GetType(recaudaciones), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_recaudaciones_conciliaciones", "conciliaciones", RelationshipMultiplicity.ZeroOrOne, GetType(conciliaciones), "recaudaciones", RelationshipMultiplicity.Many, GetType(recaudaciones), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_recaudaciones_ficherosrecaudadoras", "ficherosrecaudadoras", RelationshipMultiplicity.ZeroOrOne, GetType(ficherosrecaudadoras), "recaudaciones", RelationshipMultiplicity.Many, GetType(recaudaciones), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_recaudaciones_liquidador", "entidades", RelationshipMultiplicity.ZeroOrOne, GetType(entidades), "recaudaciones", RelationshipMultiplicity.Many, GetType(recaudaciones), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_recaudaciones_recaudaciones_billetes", "recaudaciones", RelationshipMultiplicity.ZeroOrOne, GetType(recaudaciones), "recaudaciones1", RelationshipMultiplicity.Many, GetType(recaudaciones), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_recaudaciones_recaudaciones_monedas", "recaudaciones", RelationshipMultiplicity.ZeroOrOne, GetType(recaudaciones), "recaudaciones1", RelationshipMultiplicity.Many, GetType(recaudaciones), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_recaudaciones_usuariocreador", "usuarios", RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "recaudaciones", RelationshipMultiplicity.Many, GetType(recaudaciones), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_recaudaciones_usuariomodificador", "usuarios", RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "recaudaciones", RelationshipMultiplicity.Many, GetType(recaudaciones), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_recaudaciones_usuariosupervisor", "usuarios", RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "recaudaciones", RelationshipMultiplicity.Many, GetType(recaudaciones), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_talonarios_entidades", "entidades", RelationshipMultiplicity.ZeroOrOne, GetType(entidades), "talonarios", RelationshipMultiplicity.Many, GetType(talonarios), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_talonarios_enumeraciones", "enumeraciones", RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "talonarios", RelationshipMultiplicity.Many, GetType(talonarios), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "FK_usuarios_enumeraciones", "enumeraciones", RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "usuarios", RelationshipMultiplicity.Many, GetType(usuarios), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "autorizacionesgrupos_autorizacionesgrupos_gruposusuarios", "gruposusuarios", RelationshipMultiplicity.One, GetType(gruposusuarios), "autorizacionesgrupos", RelationshipMultiplicity.Many, GetType(autorizacionesgrupos), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "autorizacionesusuarios_autorizacionesusuarios_usuarios", "usuarios", RelationshipMultiplicity.One, GetType(usuarios), "autorizacionesusuarios", RelationshipMultiplicity.Many, GetType(autorizacionesusuarios), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "conexionesbd_Conexionesbd_Grupobd", "grupobd", RelationshipMultiplicity.One, GetType(grupobd), "conexionesbd", RelationshipMultiplicity.Many, GetType(conexionesbd), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "correos_correos_cuentas", "cuentascorreo", RelationshipMultiplicity.ZeroOrOne, GetType(cuentascorreo), "correos", RelationshipMultiplicity.Many, GetType(correos), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "correos_correos_ficheros", "ficherosrecaudadoras", RelationshipMultiplicity.ZeroOrOne, GetType(ficherosrecaudadoras), "correos", RelationshipMultiplicity.Many, GetType(correos), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "enumeraciones_enumeraciones_gruposenumeraciones", "gruposenumeraciones", RelationshipMultiplicity.ZeroOrOne, GetType(gruposenumeraciones), "enumeraciones", RelationshipMultiplicity.Many, GetType(enumeraciones), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "gruposusuarios_GrupoUsuarios_GrupoMenus", "gruposmenus", RelationshipMultiplicity.ZeroOrOne, GetType(gruposmenus), "gruposusuarios", RelationshipMultiplicity.Many, GetType(gruposusuarios), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "menus_Menus_GruposMenus", "gruposmenus", RelationshipMultiplicity.One, GetType(gruposmenus), "menus", RelationshipMultiplicity.Many, GetType(menus), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "plantillas_plantillas_grupos", "enumeraciones", RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "plantillas", RelationshipMultiplicity.Many, GetType(plantillas), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "plantillas_plantillas_tipo", "enumeraciones", RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "plantillas", RelationshipMultiplicity.Many, GetType(plantillas), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "usuarios_Usuarios_Grupobd", "grupobd", RelationshipMultiplicity.One, GetType(grupobd), "usuarios", RelationshipMultiplicity.Many, GetType(usuarios), True)>
<Assembly: EdmRelationshipAttribute("velsanorModel", "usuarios_Usuarios_GruposUsuarios", "gruposusuarios", RelationshipMultiplicity.ZeroOrOne, GetType(gruposusuarios), "usuarios", RelationshipMultiplicity.Many, GetType(usuarios), True)>

''' <summary>
''' No hay ningún doc disponible en la tabla de metadatos.
''' </summary>
Partial Public Class velsanorEntities
    Inherits ObjectContext

    #Region "Constructors"

    '''<summary>
    '''Inicializa un nuevo objeto velsanorEntities con la cadena de conexión dada.
    '''</summary>
    Public Sub New(ByVal connectionString As String)
        ' The first argument is either an EntityClient connection string or a "name=" reference
        ' into configuration. The second is the default container name, which lets bare entity set
        ' names such as "talonarios" be passed to CreateObjectSet below without a container
        ' prefix.
        MyBase.New(connectionString, "velsanorEntities")
        ' Enabled for every instance of this context. Reading a reference Value or enumerating a
        ' collection on a tracked entity runs a query the first time. Reading 50 talonarios and
        ' then each one's entidades can take up to 51 round trips unless the related rows are
        ' loaded up front. Once the context is disposed, such access fails instead of returning
        ' Nothing.
        MyBase.ContextOptions.LazyLoadingEnabled = true
    End Sub

    #End Region

    #Region "ObjectSet Properties"

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property VSTRetiradasMaquinasRANGO() As ObjectSet(Of VSTRetiradasMaquinasRANGO)
        Get
            ' Each set is created on first access and cached in the field below, so later calls
            ' return the same ObjectSet. The string must match the entity set name in the
            ' velsanorEntities container, whatever the property is called. No association in the
            ' assembly attributes involves this type.
            If (_VSTRetiradasMaquinasRANGO Is Nothing) Then
                _VSTRetiradasMaquinasRANGO = MyBase.CreateObjectSet(Of VSTRetiradasMaquinasRANGO)("VSTRetiradasMaquinasRANGO")
            End If
            Return _VSTRetiradasMaquinasRANGO
        End Get
    End Property

    ''' <summary>
    ''' Stays Nothing until the getter runs, then lives as long as this context, like every cached
    ''' set field here.
    ''' </summary>
    Private _VSTRetiradasMaquinasRANGO As ObjectSet(Of VSTRetiradasMaquinasRANGO)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property autorizacionesgrupos() As ObjectSet(Of autorizacionesgrupos)
        Get
            ' Each autorizacionesgrupos sits on the Many side of a One association to
            ' gruposusuarios. One added here without a related gruposusuarios fails the
            ' multiplicity check when saved.
            If (_autorizacionesgrupos Is Nothing) Then
                _autorizacionesgrupos = MyBase.CreateObjectSet(Of autorizacionesgrupos)("autorizacionesgrupos")
            End If
            Return _autorizacionesgrupos
        End Get
    End Property

    Private _autorizacionesgrupos As ObjectSet(Of autorizacionesgrupos)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property autorizacionesusuarios() As ObjectSet(Of autorizacionesusuarios)
        Get
            ' Same rule as autorizacionesgrupos, with usuarios as the required principal through
            ' autorizacionesusuarios_autorizacionesusuarios_usuarios.
            If (_autorizacionesusuarios Is Nothing) Then
                _autorizacionesusuarios = MyBase.CreateObjectSet(Of autorizacionesusuarios)("autorizacionesusuarios")
            End If
            Return _autorizacionesusuarios
        End Get
    End Property

    Private _autorizacionesusuarios As ObjectSet(Of autorizacionesusuarios)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property conciliaciones() As ObjectSet(Of conciliaciones)
        Get
            ' A conciliacion requires exactly one entidades and may have one facturas. It is the
            ' optional principal for both liquidaciones and recaudaciones.
            If (_conciliaciones Is Nothing) Then
                _conciliaciones = MyBase.CreateObjectSet(Of conciliaciones)("conciliaciones")
            End If
            Return _conciliaciones
        End Get
    End Property

    Private _conciliaciones As ObjectSet(Of conciliaciones)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property conexionesbd() As ObjectSet(Of conexionesbd)
        Get
            ' Every conexionesbd must be related to one grupobd to be saved, because
            ' conexionesbd_Conexionesbd_Grupobd has multiplicity One on the grupobd end.
            If (_conexionesbd Is Nothing) Then
                _conexionesbd = MyBase.CreateObjectSet(Of conexionesbd)("conexionesbd")
            End If
            Return _conexionesbd
        End Get
    End Property

    Private _conexionesbd As ObjectSet(Of conexionesbd)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property correos() As ObjectSet(Of correos)
        Get
            ' A correo has two optional links, to cuentascorreo and to ficherosrecaudadoras, so it
            ' can be saved with neither set.
            If (_correos Is Nothing) Then
                _correos = MyBase.CreateObjectSet(Of correos)("correos")
            End If
            Return _correos
        End Get
    End Property

    Private _correos As ObjectSet(Of correos)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property cuentascorreo() As ObjectSet(Of cuentascorreo)
        Get
            ' Appears only as the optional principal of correos.
            If (_cuentascorreo Is Nothing) Then
                _cuentascorreo = MyBase.CreateObjectSet(Of cuentascorreo)("cuentascorreo")
            End If
            Return _cuentascorreo
        End Get
    End Property

    Private _cuentascorreo As ObjectSet(Of cuentascorreo)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property entidades() As ObjectSet(Of entidades)
        Get
            ' Entidades is the principal in five associations. recaudaciones points to it twice,
            ' through FK_recaudaciones_Operador and FK_recaudaciones_liquidador, so one entidad
            ' can fill both roles on the same recaudacion. Its link to conciliaciones is One, so a
            ' conciliacion cannot be saved without one.
            If (_entidades Is Nothing) Then
                _entidades = MyBase.CreateObjectSet(Of entidades)("entidades")
            End If
            Return _entidades
        End Get
    End Property

    Private _entidades As ObjectSet(Of entidades)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property enumeraciones() As ObjectSet(Of enumeraciones)
        Get
            ' Enumeraciones is referenced by entidades, liquidaciones, plantillas, talonarios and
            ' usuarios. Both FK_liquidaciones_enumeraciones and FK_liquidaciones_enumeraciones1
            ' are One on this end, so each liquidacion needs two enumeraciones links, which may
            ' point to the same row.
            If (_enumeraciones Is Nothing) Then
                _enumeraciones = MyBase.CreateObjectSet(Of enumeraciones)("enumeraciones")
            End If
            Return _enumeraciones
        End Get
    End Property

    Private _enumeraciones As ObjectSet(Of enumeraciones)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property facturas() As ObjectSet(Of facturas)
        Get
            ' Facturas only appear as the optional principal of conciliaciones.
            If (_facturas Is Nothing) Then
                _facturas = MyBase.CreateObjectSet(Of facturas)("facturas")
            End If
            Return _facturas
        End Get
    End Property

    Private _facturas As ObjectSet(Of facturas)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property ficheros() As ObjectSet(Of ficheros)
        Get
            ' Ficheros are referenced only by plantillas, through the optional
            ' FK_plantillas_ficheros.
            If (_ficheros Is Nothing) Then
                _ficheros = MyBase.CreateObjectSet(Of ficheros)("ficheros")
            End If
            Return _ficheros
        End Get
    End Property

    Private _ficheros As ObjectSet(Of ficheros)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property ficherosconfiguracion() As ObjectSet(Of ficherosconfiguracion)
        Get
            ' Each ficherosconfiguracion may point to one usuarios or to none.
            If (_ficherosconfiguracion Is Nothing) Then
                _ficherosconfiguracion = MyBase.CreateObjectSet(Of ficherosconfiguracion)("ficherosconfiguracion")
            End If
            Return _ficherosconfiguracion
        End Get
    End Property

    Private _ficherosconfiguracion As ObjectSet(Of ficherosconfiguracion)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property ficherosrecaudadoras() As ObjectSet(Of ficherosrecaudadoras)
        Get
            ' Each ficherosrecaudadoras requires one maquinasrecaudadoras. It is in turn the
            ' optional principal for incidenciaslecturasrecaudaciones, recaudaciones and correos.
            If (_ficherosrecaudadoras Is Nothing) Then
                _ficherosrecaudadoras = MyBase.CreateObjectSet(Of ficherosrecaudadoras)("ficherosrecaudadoras")
            End If
            Return _ficherosrecaudadoras
        End Get
    End Property

    Private _ficherosrecaudadoras As ObjectSet(Of ficherosrecaudadoras)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property grupobd() As ObjectSet(Of grupobd)
        Get
            ' Grupobd is the required principal for both conexionesbd and usuarios, so neither can
            ' be saved without one.
            If (_grupobd Is Nothing) Then
                _grupobd = MyBase.CreateObjectSet(Of grupobd)("grupobd")
            End If
            Return _grupobd
        End Get
    End Property

    Private _grupobd As ObjectSet(Of grupobd)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property gruposenumeraciones() As ObjectSet(Of gruposenumeraciones)
        Get
            ' Serves as the optional group of enumeraciones.
            If (_gruposenumeraciones Is Nothing) Then
                _gruposenumeraciones = MyBase.CreateObjectSet(Of gruposenumeraciones)("gruposenumeraciones")
            End If
            Return _gruposenumeraciones
        End Get
    End Property

    Private _gruposenumeraciones As ObjectSet(Of gruposenumeraciones)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property gruposmenus() As ObjectSet(Of gruposmenus)
        Get
            ' Gruposmenus is required by menus (multiplicity One) but optional for gruposusuarios.
            If (_gruposmenus Is Nothing) Then
                _gruposmenus = MyBase.CreateObjectSet(Of gruposmenus)("gruposmenus")
            End If
            Return _gruposmenus
        End Get
    End Property

    Private _gruposmenus As ObjectSet(Of gruposmenus)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property gruposusuarios() As ObjectSet(Of gruposusuarios)
        Get
            ' Required by autorizacionesgrupos, optional for usuarios, and optionally linked to
            ' one gruposmenus.
            If (_gruposusuarios Is Nothing) Then
                _gruposusuarios = MyBase.CreateObjectSet(Of gruposusuarios)("gruposusuarios")
            End If
            Return _gruposusuarios
        End Get
    End Property

    Private _gruposusuarios As ObjectSet(Of gruposusuarios)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property incidenciaslecturasliquidaciones() As ObjectSet(Of incidenciaslecturasliquidaciones)
        Get
            ' Each row may point to one liquidaciones and, through two separate associations, to
            ' two usuarios, which may be the same user.
            If (_incidenciaslecturasliquidaciones Is Nothing) Then
                _incidenciaslecturasliquidaciones = MyBase.CreateObjectSet(Of incidenciaslecturasliquidaciones)("incidenciaslecturasliquidaciones")
            End If
            Return _incidenciaslecturasliquidaciones
        End Get
    End Property

    Private _incidenciaslecturasliquidaciones As ObjectSet(Of incidenciaslecturasliquidaciones)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property incidenciaslecturasrecaudaciones() As ObjectSet(Of incidenciaslecturasrecaudaciones)
        Get
            ' Each row may point to a ficherosrecaudadoras, a recaudaciones and two usuarios
            ' through distinct associations.
            If (_incidenciaslecturasrecaudaciones Is Nothing) Then
                _incidenciaslecturasrecaudaciones = MyBase.CreateObjectSet(Of incidenciaslecturasrecaudaciones)("incidenciaslecturasrecaudaciones")
            End If
            Return _incidenciaslecturasrecaudaciones
        End Get
    End Property

    Private _incidenciaslecturasrecaudaciones As ObjectSet(Of incidenciaslecturasrecaudaciones)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property liquidaciones() As ObjectSet(Of liquidaciones)
        Get
            ' A liquidacion needs its two enumeraciones links, may have a conciliaciones and an
            ' entidades, and is the required principal of liquidacionestalonarios.
            If (_liquidaciones Is Nothing) Then
                _liquidaciones = MyBase.CreateObjectSet(Of liquidaciones)("liquidaciones")
            End If
            Return _liquidaciones
        End Get
    End Property

    Private _liquidaciones As ObjectSet(Of liquidaciones)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property liquidacionestalonarios() As ObjectSet(Of liquidacionestalonarios)
        Get
            ' Both ends are required. A row related to a talonario but not to a liquidacion fails
            ' on SaveChanges, and so does the reverse.
            If (_liquidacionestalonarios Is Nothing) Then
                _liquidacionestalonarios = MyBase.CreateObjectSet(Of liquidacionestalonarios)("liquidacionestalonarios")
            End If
            Return _liquidacionestalonarios
        End Get
    End Property

    Private _liquidacionestalonarios As ObjectSet(Of liquidacionestalonarios)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property maquinasrecaudadoras() As ObjectSet(Of maquinasrecaudadoras)
        Get
            ' Required principal of ficherosrecaudadoras through
            ' FK_ficherosrecaudadoras_maquinasrecaudadoras.
            If (_maquinasrecaudadoras Is Nothing) Then
                _maquinasrecaudadoras = MyBase.CreateObjectSet(Of maquinasrecaudadoras)("maquinasrecaudadoras")
            End If
            Return _maquinasrecaudadoras
        End Get
    End Property

    Private _maquinasrecaudadoras As ObjectSet(Of maquinasrecaudadoras)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property menus() As ObjectSet(Of menus)
        Get
            ' A menu must be related to one gruposmenus before it is saved.
            If (_menus Is Nothing) Then
                _menus = MyBase.CreateObjectSet(Of menus)("menus")
            End If
            Return _menus
        End Get
    End Property

    Private _menus As ObjectSet(Of menus)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property plantillas() As ObjectSet(Of plantillas)
        Get
            ' Plantillas have three optional links: two to enumeraciones and one to ficheros.
            If (_plantillas Is Nothing) Then
                _plantillas = MyBase.CreateObjectSet(Of plantillas)("plantillas")
            End If
            Return _plantillas
        End Get
    End Property

    Private _plantillas As ObjectSet(Of plantillas)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property recaudaciones() As ObjectSet(Of recaudaciones)
        Get
            ' A recaudacion may reference nine principals, all optional. These include two
            ' entidades, three usuarios, a conciliaciones, a ficherosrecaudadoras, and itself
            ' twice: FK_recaudaciones_recaudaciones_billetes and
            ' FK_recaudaciones_recaudaciones_monedas let one row point to another row in this same
            ' set.
            If (_recaudaciones Is Nothing) Then
                _recaudaciones = MyBase.CreateObjectSet(Of recaudaciones)("recaudaciones")
            End If
            Return _recaudaciones
        End Get
    End Property

    Private _recaudaciones As ObjectSet(Of recaudaciones)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property talonarios() As ObjectSet(Of talonarios)
        Get
            ' Talonarios may point to an entidades and an enumeraciones, and are the required
            ' principal of liquidacionestalonarios.
            If (_talonarios Is Nothing) Then
                _talonarios = MyBase.CreateObjectSet(Of talonarios)("talonarios")
            End If
            Return _talonarios
        End Get
    End Property

    Private _talonarios As ObjectSet(Of talonarios)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property usuarios() As ObjectSet(Of usuarios)
        Get
            ' A usuario needs one grupobd and may have an enumeraciones and a gruposusuarios. It
            ' is the required principal of autorizacionesusuarios and an optional principal in the
            ' remaining user associations.
            If (_usuarios Is Nothing) Then
                _usuarios = MyBase.CreateObjectSet(Of usuarios)("usuarios")
            End If
            Return _usuarios
        End Get
    End Property

    Private _usuarios As ObjectSet(Of usuarios)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property v_auxventasmaq() As ObjectSet(Of v_auxventasmaq)
        Get
            ' Like VSTRetiradasMaquinasRANGO, this type takes part in none of the declared
            ' associations.
            If (_v_auxventasmaq Is Nothing) Then
                _v_auxventasmaq = MyBase.CreateObjectSet(Of v_auxventasmaq)("v_auxventasmaq")
            End If
            Return _v_auxventasmaq
        End Get
    End Property

    Private _v_auxventasmaq As ObjectSet(Of v_auxventasmaq)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property v_auxventasrecauda() As ObjectSet(Of v_auxventasrecauda)
        Get
            ' Not part of any declared association; queries on it see only its own columns.
            If (_v_auxventasrecauda Is Nothing) Then
                _v_auxventasrecauda = MyBase.CreateObjectSet(Of v_auxventasrecauda)("v_auxventasrecauda")
            End If
            Return _v_auxventasrecauda
        End Get
    End Property

    Private _v_auxventasrecauda As ObjectSet(Of v_auxventasrecauda)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property v_depincretmat() As ObjectSet(Of v_depincretmat)
        Get
            ' Has no declared association, so nothing here is lazily loaded from it.
            If (_v_depincretmat Is Nothing) Then
                _v_depincretmat = MyBase.CreateObjectSet(Of v_depincretmat)("v_depincretmat")
            End If
            Return _v_depincretmat
        End Get
    End Property

    Private _v_depincretmat As ObjectSet(Of v_depincretmat)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property v_depposretmaq() As ObjectSet(Of v_depposretmaq)
        Get
            ' Also outside every declared association.
            If (_v_depposretmaq Is Nothing) Then
                _v_depposretmaq = MyBase.CreateObjectSet(Of v_depposretmaq)("v_depposretmaq")
            End If
            Return _v_depposretmaq
        End Get
    End Property

    Private _v_depposretmaq As ObjectSet(Of v_depposretmaq)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    Public ReadOnly Property v_ventassindeposito() As ObjectSet(Of v_ventassindeposito)
        Get
            ' The last set; it is created and cached the same way and takes part in no declared
            ' association.
            If (_v_ventassindeposito Is Nothing) Then
                _v_ventassindeposito = MyBase.CreateObjectSet(Of v_ventassindeposito)("v_ventassindeposito")
            End If
            Return _v_ventassindeposito
        End Get
    End Property

    Private _v_ventassindeposito As ObjectSet(Of v_ventassindeposito)

    #End Region

End Class
