-- bdVelsaNor schema for MariaDB, which stands in for SQL Server: one table per entity set of the
-- model (VelsaNor.ssdl), the report views as plain tables of the same columns, the foreign keys of
-- the associations, and SYSDATETIME(), which Utilidades.AhoraSqlServer calls.

CREATE TABLE `VSTRetiradasMaquinasRANGO` (
  `FECHA` LONGTEXT,
  `Maquina` LONGTEXT,
  `FhRangoINI` DATETIME(6),
  `FhRangoFIN` DATETIME(6) NOT NULL,
  PRIMARY KEY (`FhRangoFIN`)
);
CREATE TABLE `autorizacionesgrupos` (
  `idAutorizacionGrupo` INT NOT NULL AUTO_INCREMENT,
  `idGrupo` INT NOT NULL,
  PRIMARY KEY (`idAutorizacionGrupo`)
);
CREATE TABLE `autorizacionesusuarios` (
  `idAutorizacionUsuario` INT NOT NULL AUTO_INCREMENT,
  `idUsuario` INT NOT NULL,
  PRIMARY KEY (`idAutorizacionUsuario`)
);
CREATE TABLE `conciliaciones` (
  `idConciliacion` INT NOT NULL AUTO_INCREMENT,
  `idEntidad` INT NOT NULL,
  `idFactura` INT,
  `Estado` INT,
  `TotalLiquidacion` DOUBLE NOT NULL,
  `TotalRecaudacion` DOUBLE NOT NULL,
  `Diferencia` DOUBLE NOT NULL,
  `TotalLiquidacionCI` DOUBLE NOT NULL,
  `TotalRecaudacionCI` DOUBLE NOT NULL,
  `DiferenciaCI` DOUBLE NOT NULL,
  `FechaCreacion` DATETIME(6),
  `FechaEstado` DATETIME(6),
  `FechaModificacion` DATETIME(6),
  `idUsuarioCreador` INT,
  `idUsuarioModificador` INT,
  PRIMARY KEY (`idConciliacion`)
);
CREATE TABLE `conexionesbd` (
  `idConexion` INT NOT NULL AUTO_INCREMENT,
  `idGrupoBD` INT NOT NULL,
  PRIMARY KEY (`idConexion`)
);
CREATE TABLE `correos` (
  `idcorreo` INT NOT NULL AUTO_INCREMENT,
  `idcuenta` INT,
  `Remitente` LONGTEXT,
  `Destinatario` LONGTEXT,
  `DireccionRespuesta` LONGTEXT,
  `Asunto` LONGTEXT,
  `Cuerpo` LONGTEXT,
  `idFicheroAdjunto` INT,
  `FechaCreacion` DATETIME(6),
  `FechaEnvio` DATETIME(6),
  `FechaUltimoIntento` DATETIME(6),
  `FechaAnulacion` DATETIME(6),
  `FechaAvisoError` DATETIME(6),
  `Copia` LONGTEXT,
  `CopiaOculta` LONGTEXT,
  PRIMARY KEY (`idcorreo`)
);
CREATE TABLE `cuentascorreo` (
  `idCuenta` INT NOT NULL AUTO_INCREMENT,
  `Codigo` LONGTEXT,
  `ServidorSMTP` LONGTEXT,
  `Remitente` LONGTEXT,
  `CuentaCorreo` LONGTEXT,
  `Password` LONGTEXT,
  `Puerto` INT,
  `SSL` TINYINT(1),
  PRIMARY KEY (`idCuenta`)
);
CREATE TABLE `entidades` (
  `idEntidad` INT NOT NULL AUTO_INCREMENT,
  `Nombre` LONGTEXT,
  `idEntidadOrigen` INT,
  `idTipo` INT,
  `SaldoInicial` DOUBLE NOT NULL,
  `FechaSaldoInicial` DATETIME(6),
  `SaldoConciliado` DOUBLE NOT NULL,
  `SaldoProvisional` DOUBLE NOT NULL,
  PRIMARY KEY (`idEntidad`)
);
CREATE TABLE `enumeraciones` (
  `idEnumeracion` INT NOT NULL AUTO_INCREMENT,
  `idGrupoEnumeracion` INT,
  `Codigo` LONGTEXT,
  `Descripcion` LONGTEXT NOT NULL,
  `ValorAlfabetico1` LONGTEXT,
  `ValorAlfabetico2` LONGTEXT,
  `ValorNumerico1` DOUBLE,
  `ValorNumerico2` DOUBLE,
  `Orden` INT,
  `Oculto` TINYINT(1) NOT NULL,
  `ValorAlfabetico3` LONGTEXT,
  `ValorAlfabetico4` LONGTEXT,
  `ValorAlfabeticoLargo` LONGTEXT,
  `ValorNumerico3` DOUBLE,
  `ValorNumerico4` DOUBLE,
  PRIMARY KEY (`idEnumeracion`)
);
CREATE TABLE `facturas` (
  `idFactura` INT NOT NULL AUTO_INCREMENT,
  `NumeroFactura` LONGTEXT NOT NULL,
  `FechaFactura` DATETIME(6) NOT NULL,
  `FechaContable` DATETIME(6) NOT NULL,
  `FechaCreacion` DATETIME(6) NOT NULL,
  `BaseImponible` DOUBLE NOT NULL,
  `PorcentajeIVA` DOUBLE NOT NULL,
  `IVA` DOUBLE NOT NULL,
  `TotalFactura` DOUBLE NOT NULL,
  `TotalRecaudaciones` DOUBLE NOT NULL,
  `AcumuladoAnual` DOUBLE NOT NULL,
  `TotalAcumulado` DOUBLE NOT NULL,
  PRIMARY KEY (`idFactura`)
);
CREATE TABLE `ficheros` (
  `idFichero` INT NOT NULL AUTO_INCREMENT,
  `Fichero` LONGBLOB,
  `idTipo` INT,
  `NombreFichero` LONGTEXT,
  `FechaCreacion` DATETIME(6),
  `Descripcion` LONGTEXT,
  PRIMARY KEY (`idFichero`)
);
CREATE TABLE `ficherosconfiguracion` (
  `idFicheroConfiguracion` INT NOT NULL AUTO_INCREMENT,
  `idUsuario` INT,
  `Codigo` LONGTEXT,
  `Configuracion` LONGBLOB,
  `Descripcion` LONGTEXT,
  PRIMARY KEY (`idFicheroConfiguracion`)
);
CREATE TABLE `ficherosrecaudadoras` (
  `idFichero` INT NOT NULL AUTO_INCREMENT,
  `Fecha` DATETIME(6) NOT NULL,
  `Fichero` LONGBLOB NOT NULL,
  `NombreFichero` LONGTEXT NOT NULL,
  `ContieneErrores` TINYINT(1) NOT NULL,
  `FechaProcesado` DATETIME(6),
  `FechaLectura` DATETIME(6) NOT NULL,
  `Version` LONGTEXT NOT NULL,
  `idMaquina` INT NOT NULL,
  `SHA1` LONGTEXT NOT NULL,
  PRIMARY KEY (`idFichero`)
);
CREATE TABLE `grupobd` (
  `idGrupoBD` INT NOT NULL AUTO_INCREMENT,
  `Descripcion` LONGTEXT,
  PRIMARY KEY (`idGrupoBD`)
);
CREATE TABLE `gruposenumeraciones` (
  `idGrupoEnumeracion` INT NOT NULL AUTO_INCREMENT,
  `Grupo` LONGTEXT NOT NULL,
  `Descripcion` LONGTEXT,
  `Oculto` TINYINT(1) NOT NULL,
  PRIMARY KEY (`idGrupoEnumeracion`)
);
CREATE TABLE `gruposmenus` (
  `idGruposMenus` INT NOT NULL AUTO_INCREMENT,
  `Descripcion` LONGTEXT,
  PRIMARY KEY (`idGruposMenus`)
);
CREATE TABLE `gruposusuarios` (
  `idGrupo` INT NOT NULL AUTO_INCREMENT,
  `Descripcion` LONGTEXT,
  `idGrupoMenu` INT,
  PRIMARY KEY (`idGrupo`)
);
CREATE TABLE `incidenciaslecturasliquidaciones` (
  `idIncidencia` INT NOT NULL AUTO_INCREMENT,
  `Incidencia` LONGTEXT,
  `Fecha` DATETIME(6) NOT NULL,
  `FechaArchivado` DATETIME(6),
  `idUsuarioCreador` INT,
  `idUsuarioArchivo` INT,
  `idLiquidacion` INT,
  `idLiquidacionOrigen` INT,
  PRIMARY KEY (`idIncidencia`)
);
CREATE TABLE `incidenciaslecturasrecaudaciones` (
  `idIncidencia` INT NOT NULL AUTO_INCREMENT,
  `Incidencia` LONGTEXT,
  `idFichero` INT,
  `NumeroLineaError` INT,
  `Fecha` DATETIME(6) NOT NULL,
  `FechaArchivado` DATETIME(6),
  `idUsuarioCreador` INT,
  `idUsuarioArchivo` INT,
  `Linea` LONGTEXT,
  `idRecaudacion` INT,
  PRIMARY KEY (`idIncidencia`)
);
CREATE TABLE `liquidaciones` (
  `idLiquidacion` INT NOT NULL AUTO_INCREMENT,
  `idLiquidador` INT,
  `idOrigen` INT,
  `Importe` DOUBLE,
  `idConciliacion` INT,
  `Estado` INT,
  `Cerrado` TINYINT UNSIGNED NOT NULL,
  `FormaInsercion` INT,
  `Observaciones` LONGTEXT,
  `idUsuarioCreador` INT,
  `idUsuarioModificador` INT,
  `FechaCreacion` DATETIME(6),
  `EstadoLectura` INT,
  `FechaModificacion` DATETIME(6),
  `FechaContable` DATETIME(6),
  `Complementario` TINYINT(1),
  `NombrePersonaLeido` LONGTEXT,
  `NumeroPersonaLeido` LONGTEXT,
  `idOrigenRegistro` INT NOT NULL,
  `idTipo` INT NOT NULL,
  `FechaContableLeida` DATETIME(6),
  `ImporteLeido` DOUBLE,
  PRIMARY KEY (`idLiquidacion`)
);
CREATE TABLE `liquidacionestalonarios` (
  `idLiquidacionTalonario` INT NOT NULL AUTO_INCREMENT,
  `idTalonario` INT NOT NULL,
  `NumeroInicial` INT NOT NULL,
  `NumeroFinal` INT NOT NULL,
  `idLiquidacion` INT NOT NULL,
  `NumeroBilletes` INT NOT NULL,
  `Precio` DOUBLE NOT NULL,
  `Importe` DOUBLE NOT NULL,
  PRIMARY KEY (`idLiquidacionTalonario`)
);
CREATE TABLE `maquinasrecaudadoras` (
  `idMaquina` INT NOT NULL AUTO_INCREMENT,
  `Descripcion` LONGTEXT,
  PRIMARY KEY (`idMaquina`)
);
CREATE TABLE `menus` (
  `idMenu` INT NOT NULL AUTO_INCREMENT,
  `idGruposMenus` INT NOT NULL,
  PRIMARY KEY (`idMenu`)
);
CREATE TABLE `plantillas` (
  `idPlantilla` INT NOT NULL AUTO_INCREMENT,
  `idFichero` INT,
  `idGrupo` INT,
  `idTipo` INT,
  PRIMARY KEY (`idPlantilla`)
);
CREATE TABLE `recaudaciones` (
  `idRecaudacion` INT NOT NULL AUTO_INCREMENT,
  `FechaContable` DATETIME(6),
  `idLiquidador` INT,
  `idOperador` INT,
  `idOrigen` INT,
  `Importe` DOUBLE NOT NULL,
  `idConciliacion` INT,
  `FechaLecturaContadora` DATETIME(6),
  `Estado` INT NOT NULL,
  `EstadoLectura` INT,
  `FormaInsercion` INT,
  `Observaciones` LONGTEXT,
  `idUsuarioCreador` INT,
  `FechaCreacion` DATETIME(6),
  `idUsuarioModificador` INT,
  `FechaModificacion` DATETIME(6),
  `NombrePersonaLeido` LONGTEXT,
  `idFichero` INT,
  `Linea` LONGTEXT,
  `NumeroLineaFichero` INT NOT NULL,
  `ImporteBilletes` DOUBLE NOT NULL,
  `ImporteMonedas` DOUBLE NOT NULL,
  `idRetiradaBilletes` INT,
  `idRetiradaMonedas` INT,
  `Tipo` INT NOT NULL,
  `CodigoOperacion` LONGTEXT,
  `idUsuarioSupervisor` INT,
  `FechaSupervision` DATETIME(6),
  PRIMARY KEY (`idRecaudacion`)
);
CREATE TABLE `talonarios` (
  `idTalonario` INT NOT NULL AUTO_INCREMENT,
  `idEntidad` INT,
  `idTipo` INT,
  `BilletesSinVender` INT NOT NULL,
  PRIMARY KEY (`idTalonario`)
);
CREATE TABLE `usuarios` (
  `idUsuario` INT NOT NULL AUTO_INCREMENT,
  `Usuario` LONGTEXT NOT NULL,
  `Nombre` LONGTEXT,
  `SHA1Passwd` LONGTEXT,
  `idGrupobd` INT NOT NULL,
  `idGrupo` INT,
  `idTema` INT,
  `FechaBaja` DATETIME(6),
  `Escala` DOUBLE,
  PRIMARY KEY (`idUsuario`)
);
CREATE TABLE `v_auxventasmaq` (
  `RN` BIGINT NOT NULL,
  `FechaContable` DATETIME(6),
  `NConductor` INT,
  `Nombre` LONGTEXT,
  `NumeroPersonaLeido` LONGTEXT,
  `TotalVENTAS` DOUBLE,
  `Importe` DOUBLE,
  `FechaLecturaContadora` DATETIME(6),
  `Maquina` LONGTEXT,
  PRIMARY KEY (`RN`)
);
CREATE TABLE `v_auxventasrecauda` (
  `RN` BIGINT NOT NULL,
  `FechaContable` DATETIME(6),
  `idLiquidador` INT,
  `NConductor` INT,
  `Nombre` LONGTEXT,
  `NumeroPersonaLeido` LONGTEXT,
  `TotalVENTAS` DOUBLE,
  PRIMARY KEY (`RN`)
);
CREATE TABLE `v_depincretmat` (
  `RN` BIGINT NOT NULL,
  `FechaContable` DATETIME(6),
  `NConductor` INT,
  `Nombre` LONGTEXT,
  `NumeroPersonaLeido` LONGTEXT,
  `TotalVENTAS` DOUBLE,
  `Importe` DOUBLE,
  `FechaLecturaContadora` DATETIME(6),
  `Maquina` LONGTEXT,
  PRIMARY KEY (`RN`)
);
CREATE TABLE `v_depposretmaq` (
  `RN` BIGINT NOT NULL,
  `FechaContable` DATETIME(6),
  `NConductor` INT,
  `Nombre` LONGTEXT,
  `NumeroPersonaLeido` LONGTEXT,
  `TotalVENTAS` DOUBLE,
  `Importe` DOUBLE,
  `FechaLecturaContadora` DATETIME(6),
  `Maquina` LONGTEXT,
  `FhRangoINI` DATETIME(6),
  `FhRangoFIN` DATETIME(6),
  PRIMARY KEY (`RN`)
);
CREATE TABLE `v_ventassindeposito` (
  `RN` BIGINT NOT NULL,
  `FechaContable` DATETIME(6),
  `NConductor` INT,
  `Nombre` LONGTEXT,
  `NumeroPersonaLeido` LONGTEXT,
  `TotalVENTAS` DOUBLE,
  `Importe` DOUBLE,
  `FechaLecturaContadora` DATETIME(6),
  `Maquina` LONGTEXT,
  `FhRangoINI` DATETIME(6),
  `FhRangoFIN` DATETIME(6),
  PRIMARY KEY (`RN`)
);

ALTER TABLE `incidenciaslecturasrecaudaciones` ADD CONSTRAINT `FK_IncidenciasLecturaRecaudacion_IncidenciasLecturaRecaudacion` FOREIGN KEY (`idFichero`) REFERENCES `ficherosrecaudadoras` (`idFichero`);
ALTER TABLE `incidenciaslecturasliquidaciones` ADD CONSTRAINT `FK_IncidenciasLecturasLiquidaciones_liquidaciones` FOREIGN KEY (`idLiquidacion`) REFERENCES `liquidaciones` (`idLiquidacion`);
ALTER TABLE `incidenciaslecturasliquidaciones` ADD CONSTRAINT `FK_IncidenciasLecturasLiquidaciones_usuarios` FOREIGN KEY (`idUsuarioCreador`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `incidenciaslecturasliquidaciones` ADD CONSTRAINT `FK_IncidenciasLecturasLiquidaciones_usuarios1` FOREIGN KEY (`idUsuarioArchivo`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `incidenciaslecturasrecaudaciones` ADD CONSTRAINT `FK_IncidenciasLecturasRecaudaciones_usuarios` FOREIGN KEY (`idUsuarioCreador`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `incidenciaslecturasrecaudaciones` ADD CONSTRAINT `FK_IncidenciasLecturasRecaudaciones_usuarios1` FOREIGN KEY (`idUsuarioArchivo`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `conciliaciones` ADD CONSTRAINT `FK_conciliaciones_entidades` FOREIGN KEY (`idEntidad`) REFERENCES `entidades` (`idEntidad`);
ALTER TABLE `conciliaciones` ADD CONSTRAINT `FK_conciliaciones_facturas` FOREIGN KEY (`idFactura`) REFERENCES `facturas` (`idFactura`);
ALTER TABLE `entidades` ADD CONSTRAINT `FK_enumeraciones_entidades` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `ficherosconfiguracion` ADD CONSTRAINT `FK_ficherosconfiguracion_usuarios` FOREIGN KEY (`idUsuario`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `ficherosrecaudadoras` ADD CONSTRAINT `FK_ficherosrecaudadoras_maquinasrecaudadoras` FOREIGN KEY (`idMaquina`) REFERENCES `maquinasrecaudadoras` (`idMaquina`);
ALTER TABLE `incidenciaslecturasrecaudaciones` ADD CONSTRAINT `FK_incidenciaslecturasrecaudaciones_recaudaciones` FOREIGN KEY (`idRecaudacion`) REFERENCES `recaudaciones` (`idRecaudacion`);
ALTER TABLE `liquidaciones` ADD CONSTRAINT `FK_liquidaciones_conciliaciones` FOREIGN KEY (`idConciliacion`) REFERENCES `conciliaciones` (`idConciliacion`);
ALTER TABLE `liquidaciones` ADD CONSTRAINT `FK_liquidaciones_entidades` FOREIGN KEY (`idLiquidador`) REFERENCES `entidades` (`idEntidad`);
ALTER TABLE `liquidaciones` ADD CONSTRAINT `FK_liquidaciones_enumeraciones` FOREIGN KEY (`idOrigenRegistro`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `liquidaciones` ADD CONSTRAINT `FK_liquidaciones_enumeraciones1` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `liquidacionestalonarios` ADD CONSTRAINT `FK_liquidacionestalonarios_liquidaciones` FOREIGN KEY (`idLiquidacion`) REFERENCES `liquidaciones` (`idLiquidacion`);
ALTER TABLE `liquidacionestalonarios` ADD CONSTRAINT `FK_liquidacionestalonarios_talonarios` FOREIGN KEY (`idTalonario`) REFERENCES `talonarios` (`idTalonario`);
ALTER TABLE `plantillas` ADD CONSTRAINT `FK_plantillas_ficheros` FOREIGN KEY (`idFichero`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `recaudaciones` ADD CONSTRAINT `FK_recaudaciones_Operador` FOREIGN KEY (`idOperador`) REFERENCES `entidades` (`idEntidad`);
ALTER TABLE `recaudaciones` ADD CONSTRAINT `FK_recaudaciones_conciliaciones` FOREIGN KEY (`idConciliacion`) REFERENCES `conciliaciones` (`idConciliacion`);
ALTER TABLE `recaudaciones` ADD CONSTRAINT `FK_recaudaciones_ficherosrecaudadoras` FOREIGN KEY (`idFichero`) REFERENCES `ficherosrecaudadoras` (`idFichero`);
ALTER TABLE `recaudaciones` ADD CONSTRAINT `FK_recaudaciones_liquidador` FOREIGN KEY (`idLiquidador`) REFERENCES `entidades` (`idEntidad`);
ALTER TABLE `recaudaciones` ADD CONSTRAINT `FK_recaudaciones_recaudaciones_billetes` FOREIGN KEY (`idRetiradaBilletes`) REFERENCES `recaudaciones` (`idRecaudacion`);
ALTER TABLE `recaudaciones` ADD CONSTRAINT `FK_recaudaciones_recaudaciones_monedas` FOREIGN KEY (`idRetiradaMonedas`) REFERENCES `recaudaciones` (`idRecaudacion`);
ALTER TABLE `recaudaciones` ADD CONSTRAINT `FK_recaudaciones_usuariocreador` FOREIGN KEY (`idUsuarioCreador`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `recaudaciones` ADD CONSTRAINT `FK_recaudaciones_usuariomodificador` FOREIGN KEY (`idUsuarioModificador`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `recaudaciones` ADD CONSTRAINT `FK_recaudaciones_usuariosupervisor` FOREIGN KEY (`idUsuarioSupervisor`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `talonarios` ADD CONSTRAINT `FK_talonarios_entidades` FOREIGN KEY (`idEntidad`) REFERENCES `entidades` (`idEntidad`);
ALTER TABLE `talonarios` ADD CONSTRAINT `FK_talonarios_enumeraciones` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `usuarios` ADD CONSTRAINT `FK_usuarios_enumeraciones` FOREIGN KEY (`idTema`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `autorizacionesgrupos` ADD CONSTRAINT `autorizacionesgrupos_autorizacionesgrupos_gruposusuarios` FOREIGN KEY (`idGrupo`) REFERENCES `gruposusuarios` (`idGrupo`);
ALTER TABLE `autorizacionesusuarios` ADD CONSTRAINT `autorizacionesusuarios_autorizacionesusuarios_usuarios` FOREIGN KEY (`idUsuario`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `conexionesbd` ADD CONSTRAINT `conexionesbd_Conexionesbd_Grupobd` FOREIGN KEY (`idGrupoBD`) REFERENCES `grupobd` (`idGrupoBD`);
ALTER TABLE `correos` ADD CONSTRAINT `correos_correos_cuentas` FOREIGN KEY (`idcuenta`) REFERENCES `cuentascorreo` (`idCuenta`);
ALTER TABLE `correos` ADD CONSTRAINT `correos_correos_ficheros` FOREIGN KEY (`idFicheroAdjunto`) REFERENCES `ficherosrecaudadoras` (`idFichero`);
ALTER TABLE `enumeraciones` ADD CONSTRAINT `enumeraciones_enumeraciones_gruposenumeraciones` FOREIGN KEY (`idGrupoEnumeracion`) REFERENCES `gruposenumeraciones` (`idGrupoEnumeracion`);
ALTER TABLE `gruposusuarios` ADD CONSTRAINT `gruposusuarios_GrupoUsuarios_GrupoMenus` FOREIGN KEY (`idGrupoMenu`) REFERENCES `gruposmenus` (`idGruposMenus`);
ALTER TABLE `menus` ADD CONSTRAINT `menus_Menus_GruposMenus` FOREIGN KEY (`idGruposMenus`) REFERENCES `gruposmenus` (`idGruposMenus`);
ALTER TABLE `plantillas` ADD CONSTRAINT `plantillas_plantillas_grupos` FOREIGN KEY (`idGrupo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `plantillas` ADD CONSTRAINT `plantillas_plantillas_tipo` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `usuarios` ADD CONSTRAINT `usuarios_Usuarios_Grupobd` FOREIGN KEY (`idGrupobd`) REFERENCES `grupobd` (`idGrupoBD`);
ALTER TABLE `usuarios` ADD CONSTRAINT `usuarios_Usuarios_GruposUsuarios` FOREIGN KEY (`idGrupo`) REFERENCES `gruposusuarios` (`idGrupo`);

CREATE FUNCTION SYSDATETIME() RETURNS DATETIME(6) NOT DETERMINISTIC NO SQL RETURN NOW(6);
