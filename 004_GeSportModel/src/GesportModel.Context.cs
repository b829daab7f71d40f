/*
 * Entity Framework 6 context that reaches the database through the connection string named
 * Entities and exposes one DbSet per mapped entity type, plus three unit-of-work operations for
 * callers that work through IQueryableContext. Every set and every entity loaded or attached
 * through them shares this instance's change tracker, so pending inserts, edits and deletes pile
 * up across all tables until one call settles them. CommitUoW writes them all through SaveChanges,
 * and RollbackUoW reverts them in memory. The model comes from mapping metadata rather than Code
 * First conventions, which is why OnModelCreating refuses to run.
 */
namespace GeSportModel
{
    using System;
    using System.Data.Entity;
    using System.Data.Entity.Infrastructure;
    using System.Linq;
    
    /// <summary>
    /// Each instance holds its own change tracker and database connection, so a unit of work covers
    /// only what was done through this one instance; work done through a second instance is neither
    /// committed nor rolled back by calls on the first.
    /// </summary>
    public class Entities : DbContext, GeSportModel.Contexts.IQueryableContext
    {
        /// <summary>
        /// The "name=" form makes EF look up a connection string called Entities in the application
        /// configuration instead of treating the text as a database name. If the entry is absent,
        /// EF fails rather than falling back to a conventional local database.
        /// </summary>
        public Entities()
            : base("name=Entities")
        {
        }
    
        protected override void OnModelCreating(DbModelBuilder modelBuilder)
        {
            // EF calls this only when it has to build a model from Code First conventions, which
            // happens when the connection string carries no mapping metadata. Throwing here makes
            // that configuration fail on first use instead of silently building a model that may
            // not match the database.
            throw new UnintentionalCodeFirstException();
        }
    
        /// <summary>
        /// Generic access for code that knows an entity type but not the matching property below;
        /// ctx.CreateDbSet&lt;ABONADOS&gt;() and ctx.ABONADOS both query and track through this
        /// same context. The class and new() constraints come from the signature, not from EF. A
        /// type absent from the mapping gives back a set whose first use throws
        /// InvalidOperationException, since the type is not part of the model.
        /// </summary>
        public IDbSet<TEntity> CreateDbSet<TEntity>() where TEntity : class, new()
        {
            return base.Set<TEntity>();
        }
    
        /// <summary>
        /// SaveChanges sends every Added, Modified and Deleted entry across all sets in a single
        /// transaction and discards the returned row count here. If it throws, for example on
        /// validation or an update conflict, the entries keep their pending states, so the caller
        /// can still call RollbackUoW or fix the entities and commit again.
        /// </summary>
        public void CommitUoW()
        {
            SaveChanges();
        }
    
        /// <summary>
        /// Reverts pending changes without writing anything: the entries end up Detached or
        /// Unchanged and the reverted ones carry database values again. The three passes each call
        /// ToList() first because changing an entry's state while enumerating
        /// ChangeTracker.Entries() would alter the collection being enumerated. Each pass queries
        /// the tracker afresh, so an entry moved by one pass cannot be picked up again by a later
        /// pass. Example: 2 added, 1 deleted and 3 modified entries give 2 detaches with no
        /// database call, then 4 Reload queries, one per remaining entity.
        /// </summary>
        public void RollbackUoW()
        {
            // Added entities have no row to reload from, so they are simply detached: the tracker
            // forgets them and a later CommitUoW will not insert them, while the objects
            // themselves remain usable in memory.
            ChangeTracker.Entries().Where(x=> x.State.Equals(EntityState.Added)).ToList().ForEach(Entity => Entity.State = EntityState.Detached);
            // A Deleted entry is set back to Unchanged, and Reload then overwrites its property
            // values with the current row. Any edits made before the delete are discarded, along
            // with the delete itself.
            ChangeTracker.Entries().Where(x=> x.State.Equals(EntityState.Deleted)).ToList().ForEach(Entity => { Entity.State = EntityState.Unchanged; Entity.Reload(); });
            // Reload issues one query per modified entity, replaces both current and original
            // values with what the database holds now, and marks the entry Unchanged. As a result,
            // a later commit sends no update for it.
            ChangeTracker.Entries().Where(x=> x.State.Equals(EntityState.Modified)).ToList().ForEach(Entity => Entity.Reload());
        }	
        /// <summary>
        /// Every set follows the same pattern: virtual with a public setter. DbContext assigns such
        /// properties when the context is constructed, and virtual lets a test double replace them.
        /// The property name matches the entity type name, so the type argument is what ties each
        /// set to its mapped entity.
        /// </summary>
        public virtual DbSet<ABONADOS> ABONADOS { get; set; }
        public virtual DbSet<ABONADOS_TEMP> ABONADOS_TEMP { get; set; }
        public virtual DbSet<ABONADOSFOTOS> ABONADOSFOTOS { get; set; }
        public virtual DbSet<ACCESO_MINUSVALIDOS> ACCESO_MINUSVALIDOS { get; set; }
        public virtual DbSet<ACCESO_SIMULADO> ACCESO_SIMULADO { get; set; }
        public virtual DbSet<ACCESO_SIN_HUELLA> ACCESO_SIN_HUELLA { get; set; }
        public virtual DbSet<ACTIVIDADES> ACTIVIDADES { get; set; }
        public virtual DbSet<AGRUPACION> AGRUPACION { get; set; }
        public virtual DbSet<AGRUPESTETICA> AGRUPESTETICA { get; set; }
        public virtual DbSet<ALBARANESCOMPRA> ALBARANESCOMPRA { get; set; }
        public virtual DbSet<ALFRESCO_USUARIOS> ALFRESCO_USUARIOS { get; set; }
        public virtual DbSet<ARQUEOSCAJAS> ARQUEOSCAJAS { get; set; }
        public virtual DbSet<ASISTENCIA_CURSOS> ASISTENCIA_CURSOS { get; set; }
        public virtual DbSet<BAJAS_CURSILLISTAS> BAJAS_CURSILLISTAS { get; set; }
        public virtual DbSet<BAJAS_ENTRADAS> BAJAS_ENTRADAS { get; set; }
        public virtual DbSet<BANCOS> BANCOS { get; set; }
        public virtual DbSet<BLOQUEOS> BLOQUEOS { get; set; }
        public virtual DbSet<BLOQUEOTOALLAS> BLOQUEOTOALLAS { get; set; }
        public virtual DbSet<CAJAS> CAJAS { get; set; }
        public virtual DbSet<CAPTURA_DATOS_SUBIDOS> CAPTURA_DATOS_SUBIDOS { get; set; }
        public virtual DbSet<CAPTURA_DATOS_TITULAR> CAPTURA_DATOS_TITULAR { get; set; }
        public virtual DbSet<CARGARDEVUELTOS> CARGARDEVUELTOS { get; set; }
        public virtual DbSet<CARGOS> CARGOS { get; set; }
        public virtual DbSet<CARNETS> CARNETS { get; set; }
        public virtual DbSet<CAUSA_INCIDENCIA> CAUSA_INCIDENCIA { get; set; }
        public virtual DbSet<CENTROSCOSTE> CENTROSCOSTE { get; set; }
        /// <summary>
        /// Declaration order has no effect on mapping. EF matches each property to an entity type
        /// by its generic argument, not by its position or its name.
        /// </summary>
        public virtual DbSet<EVDEVIK_TITULAR> EVDEVIK_TITULAR { get; set; }
        public virtual DbSet<CLASIFICACION_INCIDENCIA> CLASIFICACION_INCIDENCIA { get; set; }
        public virtual DbSet<COD_MOTIVOS_BAJAS> COD_MOTIVOS_BAJAS { get; set; }
        public virtual DbSet<CODESTETICA> CODESTETICA { get; set; }
        public virtual DbSet<CODIGOS_FACTURACION> CODIGOS_FACTURACION { get; set; }
        public virtual DbSet<CODIGOS_POSTALES> CODIGOS_POSTALES { get; set; }
        public virtual DbSet<COMUNICACIONES> COMUNICACIONES { get; set; }
        public virtual DbSet<COMUNICACIONES_CONTESTACIONES> COMUNICACIONES_CONTESTACIONES { get; set; }
        public virtual DbSet<CONCELHOS_PT> CONCELHOS_PT { get; set; }
        public virtual DbSet<CONCEPTOS> CONCEPTOS { get; set; }
        public virtual DbSet<CONCEPTOS_SIN_LIMITE> CONCEPTOS_SIN_LIMITE { get; set; }
        public virtual DbSet<CONCEPTOSCOMPRAS> CONCEPTOSCOMPRAS { get; set; }
        public virtual DbSet<CONCEPTOSLIBRA> CONCEPTOSLIBRA { get; set; }
        public virtual DbSet<CONCEPTOSRAPIDOS> CONCEPTOSRAPIDOS { get; set; }
        public virtual DbSet<CONCEPTOSRAPIDOSCOMPRA> CONCEPTOSRAPIDOSCOMPRA { get; set; }
        public virtual DbSet<CONTADORDINERO> CONTADORDINERO { get; set; }
        public virtual DbSet<CONTADORES_IMPRESION> CONTADORES_IMPRESION { get; set; }
        public virtual DbSet<CONVENIO_LIBRA_HORARIOS> CONVENIO_LIBRA_HORARIOS { get; set; }
        public virtual DbSet<CTASBANCOINSTALACION> CTASBANCOINSTALACION { get; set; }
        public virtual DbSet<CUENTASBANCARIAS> CUENTASBANCARIAS { get; set; }
        public virtual DbSet<CUOTAS> CUOTAS { get; set; }
        public virtual DbSet<CUOTAS_EQUIVALENTES> CUOTAS_EQUIVALENTES { get; set; }
        public virtual DbSet<CURSOS> CURSOS { get; set; }
        public virtual DbSet<CURSOS_CIFRAS> CURSOS_CIFRAS { get; set; }
        /// <summary>
        /// Sets whose type names end in _OLD, or that start with TEMP_ or TMP_ further down, are
        /// handled exactly like the others. Nothing in this class keeps them out of queries,
        /// commits or rollbacks.
        /// </summary>
        public virtual DbSet<CURSOS_OLD> CURSOS_OLD { get; set; }
        public virtual DbSet<CURSOS_RENOVACION> CURSOS_RENOVACION { get; set; }
        public virtual DbSet<DEPARTAMENTOS> DEPARTAMENTOS { get; set; }
        public virtual DbSet<DEPARTAMENTOS_EMPRESA> DEPARTAMENTOS_EMPRESA { get; set; }
        public virtual DbSet<DEPTOSLIBRA> DEPTOSLIBRA { get; set; }
        public virtual DbSet<DEVOLUCIONESTPVPC> DEVOLUCIONESTPVPC { get; set; }
        public virtual DbSet<EDADES> EDADES { get; set; }
        public virtual DbSet<EMAILS_ANTIGUOS> EMAILS_ANTIGUOS { get; set; }
        public virtual DbSet<EMPRESAS> EMPRESAS { get; set; }
        public virtual DbSet<FPAGO> FPAGO { get; set; }
        public virtual DbSet<GASTOS> GASTOS { get; set; }
        public virtual DbSet<GESTORUSOS> GESTORUSOS { get; set; }
        public virtual DbSet<GRUPOUSOS> GRUPOUSOS { get; set; }
        public virtual DbSet<HUECOS_CODIGOS> HUECOS_CODIGOS { get; set; }
        public virtual DbSet<HUELLAS> HUELLAS { get; set; }
        public virtual DbSet<ID_SEGUNDAFASE> ID_SEGUNDAFASE { get; set; }
        public virtual DbSet<IDIOMA_MENUS> IDIOMA_MENUS { get; set; }
        public virtual DbSet<IDS_PROPUESTAS_TRABAJADORES> IDS_PROPUESTAS_TRABAJADORES { get; set; }
        public virtual DbSet<IMPRESORA_FIRMAS> IMPRESORA_FIRMAS { get; set; }
        public virtual DbSet<INSTALACIONES> INSTALACIONES { get; set; }
        public virtual DbSet<INSTALACIONES_CENTROSTRABAJO> INSTALACIONES_CENTROSTRABAJO { get; set; }
        public virtual DbSet<INSTALACIONES_DELEGACIONES> INSTALACIONES_DELEGACIONES { get; set; }
        public virtual DbSet<INSTALACIONES_GRABACION> INSTALACIONES_GRABACION { get; set; }
        public virtual DbSet<INSTALACIONES_IMAGENES> INSTALACIONES_IMAGENES { get; set; }
        public virtual DbSet<INSTALACIONES_RECIBOS_24H> INSTALACIONES_RECIBOS_24H { get; set; }
        public virtual DbSet<LAUXILIARES> LAUXILIARES { get; set; }
        public virtual DbSet<LECTOR> LECTOR { get; set; }
        public virtual DbSet<LESION_INCIDENCIA> LESION_INCIDENCIA { get; set; }
        public virtual DbSet<LISALTASBAJASMESES> LISALTASBAJASMESES { get; set; }
        public virtual DbSet<LISALUMNOSCURSOS> LISALUMNOSCURSOS { get; set; }
        public virtual DbSet<LISANALISISABONADOS> LISANALISISABONADOS { get; set; }
        public virtual DbSet<LISANALISISDEVOLUCIONES> LISANALISISDEVOLUCIONES { get; set; }
        public virtual DbSet<LISASISTENCIAS> LISASISTENCIAS { get; set; }
        public virtual DbSet<LISBAJAS> LISBAJAS { get; set; }
        public virtual DbSet<LISBLOQUEOS> LISBLOQUEOS { get; set; }
        public virtual DbSet<LISCURSOSERRORESCURSILLISTAS> LISCURSOSERRORESCURSILLISTAS { get; set; }
        public virtual DbSet<LISERRORRECIBOS> LISERRORRECIBOS { get; set; }
        public virtual DbSet<LISGRUPOSFAMILIAS> LISGRUPOSFAMILIAS { get; set; }
        public virtual DbSet<LISMATERIAL> LISMATERIAL { get; set; }
        public virtual DbSet<LISRECTIFICADOS> LISRECTIFICADOS { get; set; }
        public virtual DbSet<LISREGULARIZACION> LISREGULARIZACION { get; set; }
        public virtual DbSet<LISRESUMENCENTROS> LISRESUMENCENTROS { get; set; }
        public virtual DbSet<LISRESUMENDEVOLUCIONES> LISRESUMENDEVOLUCIONES { get; set; }
        public virtual DbSet<LISRETIRADAS> LISRETIRADAS { get; set; }
        /// <summary>
        /// Queries on any set run against the database when enumerated. Entities they return are
        /// tracked by this instance unless the caller opts out, for example with AsNoTracking.
        /// Tracked entities are what CommitUoW saves and RollbackUoW reverts.
        /// </summary>
        public virtual DbSet<LISTA_INCIDENCIAS> LISTA_INCIDENCIAS { get; set; }
        public virtual DbSet<LISTADISTRIBUCION> LISTADISTRIBUCION { get; set; }
        public virtual DbSet<LISTADOSMARKETING> LISTADOSMARKETING { get; set; }
        public virtual DbSet<LISTAESPERA> LISTAESPERA { get; set; }
        public virtual DbSet<LISUSOSACTELIMINAR> LISUSOSACTELIMINAR { get; set; }
        public virtual DbSet<LISUSUARIOSEDADSEXO> LISUSUARIOSEDADSEXO { get; set; }
        public virtual DbSet<LOG_RECIBOS> LOG_RECIBOS { get; set; }
        public virtual DbSet<LOG_WEBSERVICE> LOG_WEBSERVICE { get; set; }
        public virtual DbSet<LOPD> LOPD { get; set; }
        public virtual DbSet<LUGAR_INCIDENCIA> LUGAR_INCIDENCIA { get; set; }
        public virtual DbSet<MAQUINAS_IMPRESION> MAQUINAS_IMPRESION { get; set; }
        public virtual DbSet<MATERIAL> MATERIAL { get; set; }
        public virtual DbSet<MATRICULAS2> MATRICULAS2 { get; set; }
        public virtual DbSet<MAX_ULTRECIBO> MAX_ULTRECIBO { get; set; }
        public virtual DbSet<MONITORES> MONITORES { get; set; }
        public virtual DbSet<MOTIVOS_BAJAS> MOTIVOS_BAJAS { get; set; }
        public virtual DbSet<MOTIVOS_BAJAS_ABONADOS> MOTIVOS_BAJAS_ABONADOS { get; set; }
        public virtual DbSet<MOTIVOSBLOQUEOS> MOTIVOSBLOQUEOS { get; set; }
        public virtual DbSet<MOTIVOSDEVOLUCIONES> MOTIVOSDEVOLUCIONES { get; set; }
        public virtual DbSet<MOTIVOSDEVOLUCIONESSEPA> MOTIVOSDEVOLUCIONESSEPA { get; set; }
        public virtual DbSet<MOTIVOSRECT> MOTIVOSRECT { get; set; }
        public virtual DbSet<MOVTOSCAJA> MOVTOSCAJA { get; set; }
        public virtual DbSet<MOVTOSCARGOS> MOVTOSCARGOS { get; set; }
        public virtual DbSet<MOVTOSCOMPRAS> MOVTOSCOMPRAS { get; set; }
        public virtual DbSet<MOVTOSCUOTAS1> MOVTOSCUOTAS1 { get; set; }
        public virtual DbSet<MOVTOSCURSOS> MOVTOSCURSOS { get; set; }
        public virtual DbSet<MOVTOSCURSOS_OLD> MOVTOSCURSOS_OLD { get; set; }
        public virtual DbSet<MOVTOSDATOS> MOVTOSDATOS { get; set; }
        public virtual DbSet<MOVTOSMATRICULA> MOVTOSMATRICULA { get; set; }
        public virtual DbSet<MOVTOSTPV> MOVTOSTPV { get; set; }
        public virtual DbSet<MUNDOSMS> MUNDOSMS { get; set; }
        public virtual DbSet<NIVELES> NIVELES { get; set; }
        public virtual DbSet<NUMEROS_SERIE_IMP> NUMEROS_SERIE_IMP { get; set; }
        public virtual DbSet<PAGOS_WEB> PAGOS_WEB { get; set; }
        public virtual DbSet<PAISES> PAISES { get; set; }
        public virtual DbSet<PERFILES> PERFILES { get; set; }
        public virtual DbSet<PERFILESACCESOS> PERFILESACCESOS { get; set; }
        public virtual DbSet<PETICIONCONCEPTOS> PETICIONCONCEPTOS { get; set; }
        public virtual DbSet<PREINSCRIPCIONES_FAMILIARES> PREINSCRIPCIONES_FAMILIARES { get; set; }
        public virtual DbSet<PREINSCRIPCIONES_WEB> PREINSCRIPCIONES_WEB { get; set; }
        public virtual DbSet<PRESUPUESTOS_ABONADOS> PRESUPUESTOS_ABONADOS { get; set; }
        public virtual DbSet<PROFESIONES> PROFESIONES { get; set; }
        public virtual DbSet<PROMOCION> PROMOCION { get; set; }
        public virtual DbSet<PROMOCION_ALTA_BAJA_CUOTAS> PROMOCION_ALTA_BAJA_CUOTAS { get; set; }
        public virtual DbSet<PROMOCION_CONCEPTOS> PROMOCION_CONCEPTOS { get; set; }
        public virtual DbSet<PROMOCIONES_ABONADOS> PROMOCIONES_ABONADOS { get; set; }
        public virtual DbSet<PROMOCIONES_INSTALACIONES> PROMOCIONES_INSTALACIONES { get; set; }
        public virtual DbSet<PROVEEDORES> PROVEEDORES { get; set; }
        public virtual DbSet<PROVINCIAS> PROVINCIAS { get; set; }
        public virtual DbSet<PT> PT { get; set; }
        /// <summary>
        /// Entities loaded from several sets, such as receipts and their detail rows, share this
        /// context's tracker. A single CommitUoW therefore saves changes to all of them in one
        /// transaction, and a single RollbackUoW reverts all of them.
        /// </summary>
        public virtual DbSet<RECIBOS> RECIBOS { get; set; }
        public virtual DbSet<RECIBOS_DETALLES> RECIBOS_DETALLES { get; set; }
        public virtual DbSet<RECIBOS_GESPORT> RECIBOS_GESPORT { get; set; }
        public virtual DbSet<RECIBOSRECT> RECIBOSRECT { get; set; }
        public virtual DbSet<RECIBOSREMESABLES> RECIBOSREMESABLES { get; set; }
        public virtual DbSet<REGULARIZACION> REGULARIZACION { get; set; }
        public virtual DbSet<REGULARIZACIONMATERIAL> REGULARIZACIONMATERIAL { get; set; }
        public virtual DbSet<RESUMENBAJASPREVISTASPORIMPAGO> RESUMENBAJASPREVISTASPORIMPAGO { get; set; }
        public virtual DbSet<RESUMENCENTROS> RESUMENCENTROS { get; set; }
        public virtual DbSet<RESUMENFALTASCURSILLISTAS> RESUMENFALTASCURSILLISTAS { get; set; }
        public virtual DbSet<RETIRADASEFECTIVO> RETIRADASEFECTIVO { get; set; }
        public virtual DbSet<REVISIONCUOTAS> REVISIONCUOTAS { get; set; }
        public virtual DbSet<ROBINSONS> ROBINSONS { get; set; }
        public virtual DbSet<ROLES> ROLES { get; set; }
        public virtual DbSet<SALDOSEMPRESAS> SALDOSEMPRESAS { get; set; }
        public virtual DbSet<SMS> SMS { get; set; }
        public virtual DbSet<STOCK_CODLIBRA> STOCK_CODLIBRA { get; set; }
        public virtual DbSet<SUCURSALES> SUCURSALES { get; set; }
        public virtual DbSet<TAQUILLAS> TAQUILLAS { get; set; }
        public virtual DbSet<TARJETAS> TARJETAS { get; set; }
        /// <summary>
        /// Rows added through these sets count as pending inserts like any other. If the caller
        /// abandons the work without RollbackUoW or disposing the context, a later CommitUoW on the
        /// same instance still writes them.
        /// </summary>
        public virtual DbSet<TEMP_ACTUALIZAR> TEMP_ACTUALIZAR { get; set; }
        public virtual DbSet<TEMP_ACTUALIZAR2> TEMP_ACTUALIZAR2 { get; set; }
        public virtual DbSet<TEMP_ALTASCURSOSPORCENTRO> TEMP_ALTASCURSOSPORCENTRO { get; set; }
        public virtual DbSet<TEMP_CAPTURAS> TEMP_CAPTURAS { get; set; }
        public virtual DbSet<TEMP_CODIGOS> TEMP_CODIGOS { get; set; }
        public virtual DbSet<TEMP_CONCEPTOS> TEMP_CONCEPTOS { get; set; }
        public virtual DbSet<TEMP_CUR_LISBOA> TEMP_CUR_LISBOA { get; set; }
        public virtual DbSet<TEMP_PAGO_RECIBO_TARJETA> TEMP_PAGO_RECIBO_TARJETA { get; set; }
        public virtual DbSet<TEMP_RECIBOS> TEMP_RECIBOS { get; set; }
        public virtual DbSet<TEMP_RECIBOS_GESPORT> TEMP_RECIBOS_GESPORT { get; set; }
        public virtual DbSet<TIPO_DIRECCIONES> TIPO_DIRECCIONES { get; set; }
        public virtual DbSet<TIPO_INCIDENCIA> TIPO_INCIDENCIA { get; set; }
        public virtual DbSet<TIPOS_CAPTURAS> TIPOS_CAPTURAS { get; set; }
        public virtual DbSet<TIPOS_CURSOS> TIPOS_CURSOS { get; set; }
        public virtual DbSet<TIPOSACCESOS> TIPOSACCESOS { get; set; }
        public virtual DbSet<TIPOSCUOTAS> TIPOSCUOTAS { get; set; }
        public virtual DbSet<TITULARES_CUENTAS> TITULARES_CUENTAS { get; set; }
        public virtual DbSet<TMP_RECIBOS> TMP_RECIBOS { get; set; }
        public virtual DbSet<TMP_RECIBOS_DETALLES> TMP_RECIBOS_DETALLES { get; set; }
        public virtual DbSet<TRABAJADORES_DIAS_EFECTIVOS> TRABAJADORES_DIAS_EFECTIVOS { get; set; }
        public virtual DbSet<TRABAJADORES_PRECIOS_PACTADOS> TRABAJADORES_PRECIOS_PACTADOS { get; set; }
        public virtual DbSet<TRASPASOCAJAS> TRASPASOCAJAS { get; set; }
        public virtual DbSet<ULTIMO_ACCESO> ULTIMO_ACCESO { get; set; }
        public virtual DbSet<USOS> USOS { get; set; }
        public virtual DbSet<USUAARIOSGESPORT_USUARIOSLIBRA> USUAARIOSGESPORT_USUARIOSLIBRA { get; set; }
        public virtual DbSet<USUARIO_MYVITALE> USUARIO_MYVITALE { get; set; }
        /// <summary>
        /// Edits made through one set and deletes made through another within the same unit of work
        /// are all saved together by CommitUoW. If the save fails, SaveChanges sends none of them,
        /// because it uses one transaction.
        /// </summary>
        public virtual DbSet<USUARIOS> USUARIOS { get; set; }
        public virtual DbSet<USUARIOS_ROLES> USUARIOS_ROLES { get; set; }
        public virtual DbSet<USUARIOSACCESOS> USUARIOSACCESOS { get; set; }
        public virtual DbSet<USUARIOSINSTALACIONES> USUARIOSINSTALACIONES { get; set; }
        public virtual DbSet<USUARIOSPERFILES> USUARIOSPERFILES { get; set; }
        public virtual DbSet<VIP> VIP { get; set; }
        public virtual DbSet<WEB_BLOQUEO_CURSOS> WEB_BLOQUEO_CURSOS { get; set; }
        public virtual DbSet<WEB_EMAILS> WEB_EMAILS { get; set; }
        public virtual DbSet<WEB_INSTALACION_CENTRO> WEB_INSTALACION_CENTRO { get; set; }
        public virtual DbSet<WEB_PISTA_INSTALACION> WEB_PISTA_INSTALACION { get; set; }
        public virtual DbSet<WEB_TIPO_INSTALACION_CENTRO> WEB_TIPO_INSTALACION_CENTRO { get; set; }
        /// <summary>
        /// The sets below this point follow the same rules as those above. Each one is assigned
        /// when the context is constructed, and none is treated specially by CreateDbSet, CommitUoW
        /// or RollbackUoW.
        /// </summary>
        public virtual DbSet<CAPTURA_DATOS_MIEMBROS> CAPTURA_DATOS_MIEMBROS { get; set; }
        public virtual DbSet<CAPTURA_FIRMAS_SUBIDOS> CAPTURA_FIRMAS_SUBIDOS { get; set; }
        public virtual DbSet<CURSOS_2017_2018> CURSOS_2017_2018 { get; set; }
        public virtual DbSet<CURSOS_ABRIL> CURSOS_ABRIL { get; set; }
        public virtual DbSet<CURSOS_MAYO> CURSOS_MAYO { get; set; }
        public virtual DbSet<CURSOS3T> CURSOS3T { get; set; }
        public virtual DbSet<LISDEVOLUCIONESMES> LISDEVOLUCIONESMES { get; set; }
        public virtual DbSet<LISGRUPOS> LISGRUPOS { get; set; }
        public virtual DbSet<LISPROMO> LISPROMO { get; set; }
        public virtual DbSet<LISREMESACURSOS> LISREMESACURSOS { get; set; }
        public virtual DbSet<LIST_USOS> LIST_USOS { get; set; }
        public virtual DbSet<LISUSOSACT> LISUSOSACT { get; set; }
        public virtual DbSet<LOGS> LOGS { get; set; }
        public virtual DbSet<RECIBOS_DETALLES_CURSOS> RECIBOS_DETALLES_CURSOS { get; set; }
        public virtual DbSet<RECIBOSDETALLESMAYO> RECIBOSDETALLESMAYO { get; set; }
        public virtual DbSet<REGISTROS> REGISTROS { get; set; }
        public virtual DbSet<REMESACURSOS> REMESACURSOS { get; set; }
        public virtual DbSet<RENOVACIONCURSOS> RENOVACIONCURSOS { get; set; }
        public virtual DbSet<RESUMENBAJASPREVISTASRES> RESUMENBAJASPREVISTASRES { get; set; }
        /// <summary>
        /// Type names containing digits are used exactly as written. The set is reached only
        /// through this property or through CreateDbSet with the same type argument.
        /// </summary>
        public virtual DbSet<TEMP_ABONADOS_020517> TEMP_ABONADOS_020517 { get; set; }
        public virtual DbSet<TEMP_ACT_RU_VARIABLE> TEMP_ACT_RU_VARIABLE { get; set; }
        public virtual DbSet<TEMP_CAPTURA_FIRMAS_SUBIDOS> TEMP_CAPTURA_FIRMAS_SUBIDOS { get; set; }
        public virtual DbSet<TEMP_LISTA_DISTRIBUCION> TEMP_LISTA_DISTRIBUCION { get; set; }
        public virtual DbSet<TEMP_PELTETEC_USUARIOS> TEMP_PELTETEC_USUARIOS { get; set; }
        public virtual DbSet<TIPO_DOCUMENTOS> TIPO_DOCUMENTOS { get; set; }
        public virtual DbSet<TMP_ABONADOS> TMP_ABONADOS { get; set; }
        public virtual DbSet<TMP_LISTA_SOCIOS_COMPARATIVA> TMP_LISTA_SOCIOS_COMPARATIVA { get; set; }
        public virtual DbSet<USOS_LOG> USOS_LOG { get; set; }
        public virtual DbSet<USOS1> USOS1 { get; set; }
        public virtual DbSet<VERSION> VERSION { get; set; }
        /// <summary>
        /// An entity type that the mapping defines without a property in this list can still be
        /// queried and tracked through CreateDbSet. The property list is a convenience, not the
        /// full extent of what this context can reach.
        /// </summary>
        public virtual DbSet<WEB_RESERVA_PISTA> WEB_RESERVA_PISTA { get; set; }
    }
}
