/*
 * Copies data between the upper-case entity classes and their DTO classes through AutoMapper's
 * static Mapper. Initialize registers each pair on that process-wide configuration. Every pair is
 * declared DTO to entity, and only the CONCEPTOS pair is also reversed. Initialize must run before
 * any map method, since each map method is a single Mapper.Map call that reads that shared
 * configuration. The methods ahead of the marker comment mostly turn an entity into its DTO, and
 * those after it turn a DTO into its entity, the direction the registrations cover.
 */
using AutoMapper;
using GeSportModel.Application.SQLResults;
using GeSportModel.Application.SQLResults.AARelacionadosDTO;
using GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysCuotasServices;
using GeSportModel.Application.SQLResults.Lista;

namespace GeSportModel.Application.Adapters
{
    /// <summary>
    /// Declares no fields. All configuration lives in the static Mapper, so constructing an
    /// instance configures nothing, and two instances map in exactly the same way. Code that builds
    /// this class and calls a map method without anyone having called Initialize reaches an
    /// unconfigured static Mapper.
    /// </summary>
    public class AutoMapperConfig
    {
        /// <summary>
        /// Run this once during startup, before the first map call, because none of the map methods
        /// call it and the static Mapper refuses to map until it has been configured. Every
        /// registration has to sit inside the lambda passed below, since the configuration is built
        /// from what the lambda declared when it returns. A CreateMap placed anywhere else in this
        /// class would not reach it.
        /// </summary>
        public void Initialize()
        {
            // The static Mapper is shared by the whole process. These registrations therefore also
            // serve any other code that calls Mapper.Map directly, and any other call to
            // Mapper.Initialize acts on the same configuration these methods depend on.
            Mapper.Initialize(cfg =>
            {
                // Inline maps are the ones AutoMapper builds for a type pair that has no
                // CreateMap, and false stops it from checking them for destination members that no
                // source member fills. Every CreateMap below points from DTO to entity, so the
                // entity-to-DTO methods further down, apart from the CONCEPTOS one, run on such
                // unregistered pairs. With this setting, a DTO member that has no same-named
                // entity member is left at its default value instead of causing an error.
                cfg.ValidateInlineMaps = false;
                // CreateMap<TSource, TDestination> registers one direction only: this line lets an
                // AbonadosDTO be turned into an ABONADOS, not the other way round. Members are
                // paired by name, so a property renamed on just one side stops being copied
                // without any error, because nothing in this file runs configuration validation.
                cfg.CreateMap<AbonadosDTO, ABONADOS>();
                cfg.CreateMap<AbonadosfotosDTO, ABONADOSFOTOS>();
                cfg.CreateMap<Abonados_tempDTO, ABONADOS_TEMP>();
                cfg.CreateMap<Acceso_minusvalidosDTO, ACCESO_MINUSVALIDOS>();
                cfg.CreateMap<Acceso_simuladoDTO, ACCESO_SIMULADO>();
                cfg.CreateMap<Acceso_sin_huellaDTO, ACCESO_SIN_HUELLA>();
                cfg.CreateMap<ActividadesDTO, ACTIVIDADES>();
                cfg.CreateMap<AgrupacionDTO, AGRUPACION>();
                cfg.CreateMap<AgrupesteticaDTO, AGRUPESTETICA>();
                cfg.CreateMap<AlbaranescompraDTO, ALBARANESCOMPRA>();
                cfg.CreateMap<Alfresco_usuariosDTO, ALFRESCO_USUARIOS>();
                cfg.CreateMap<ArqueoscajasDTO, ARQUEOSCAJAS>();
                cfg.CreateMap<Asistencia_cursosDTO, ASISTENCIA_CURSOS>();
                cfg.CreateMap<Bajas_cursillistasDTO, BAJAS_CURSILLISTAS>();
                cfg.CreateMap<Bajas_entradasDTO, BAJAS_ENTRADAS>();
                cfg.CreateMap<BancosDTO, BANCOS>();
                cfg.CreateMap<BloqueosDTO, BLOQUEOS>();
                cfg.CreateMap<BloqueotoallasDTO, BLOQUEOTOALLAS>();
                // The position of a CreateMap in this list has no effect on the result. AutoMapper
                // looks maps up by their source and destination type pair, so a new pair can be
                // inserted anywhere inside the lambda.
                cfg.CreateMap<CajasDTO, CAJAS>();
                cfg.CreateMap<Captura_datos_miembrosDTO, CAPTURA_DATOS_MIEMBROS>();
                cfg.CreateMap<Captura_datos_subidosDTO, CAPTURA_DATOS_SUBIDOS>();
                cfg.CreateMap<Captura_datos_titularDTO, CAPTURA_DATOS_TITULAR>();
                cfg.CreateMap<Captura_firmas_subidosDTO, CAPTURA_FIRMAS_SUBIDOS>();
                cfg.CreateMap<CargardevueltosDTO, CARGARDEVUELTOS>();
                cfg.CreateMap<CargosDTO, CARGOS>();
                cfg.CreateMap<CarnetsDTO, CARNETS>();
                cfg.CreateMap<Causa_incidenciaDTO, CAUSA_INCIDENCIA>();
                cfg.CreateMap<CentroscosteDTO, CENTROSCOSTE>();
                cfg.CreateMap<Evdevik_titularDTO, EVDEVIK_TITULAR>();
                cfg.CreateMap<Clasificacion_incidenciaDTO, CLASIFICACION_INCIDENCIA>();
                cfg.CreateMap<CodesteticaDTO, CODESTETICA>();
                cfg.CreateMap<Codigos_facturacionDTO, CODIGOS_FACTURACION>();
                cfg.CreateMap<Codigos_postalesDTO, CODIGOS_POSTALES>();
                cfg.CreateMap<Cod_motivos_bajasDTO, COD_MOTIVOS_BAJAS>();
                cfg.CreateMap<Concelhos_ptDTO, CONCELHOS_PT>();
                // ReverseMap also registers CONCEPTOS to ConceptosDTO, which makes this the only
                // pair declared in both directions. That is why mapCONCEPTOS in the first block
                // runs on an explicit map while the other entity-to-DTO methods do not. Dropping
                // ReverseMap would put it back among the pairs that ValidateInlineMaps leaves
                // unchecked.
                cfg.CreateMap<ConceptosDTO, CONCEPTOS>().ReverseMap();
                cfg.CreateMap<ConceptoscomprasDTO, CONCEPTOSCOMPRAS>();
                cfg.CreateMap<ConceptoslibraDTO, CONCEPTOSLIBRA>();
                cfg.CreateMap<ConceptosrapidosDTO, CONCEPTOSRAPIDOS>();
                cfg.CreateMap<ConceptosrapidoscompraDTO, CONCEPTOSRAPIDOSCOMPRA>();
                cfg.CreateMap<Conceptos_sin_limiteDTO, CONCEPTOS_SIN_LIMITE>();
                cfg.CreateMap<ContadordineroDTO, CONTADORDINERO>();
                cfg.CreateMap<Contadores_impresionDTO, CONTADORES_IMPRESION>();
                cfg.CreateMap<Convenio_libra_horariosDTO, CONVENIO_LIBRA_HORARIOS>();
                cfg.CreateMap<CtasbancoinstalacionDTO, CTASBANCOINSTALACION>();
                cfg.CreateMap<CuentasbancariasDTO, CUENTASBANCARIAS>();
                cfg.CreateMap<CuotasDTO, CUOTAS>();
                cfg.CreateMap<Cuotas_equivalentesDTO, CUOTAS_EQUIVALENTES>();
                cfg.CreateMap<CursosDTO, CURSOS>();
                cfg.CreateMap<Cursos3tDTO, CURSOS3T>();
                cfg.CreateMap<Cursos_2017_2018DTO, CURSOS_2017_2018>();
                cfg.CreateMap<Cursos_abrilDTO, CURSOS_ABRIL>();
                cfg.CreateMap<Cursos_cifrasDTO, CURSOS_CIFRAS>();
                cfg.CreateMap<Cursos_mayoDTO, CURSOS_MAYO>();
                cfg.CreateMap<Cursos_renovacionDTO, CURSOS_RENOVACION>();
                cfg.CreateMap<DepartamentosDTO, DEPARTAMENTOS>();
                cfg.CreateMap<Departamentos_empresaDTO, DEPARTAMENTOS_EMPRESA>();
                cfg.CreateMap<DeptoslibraDTO, DEPTOSLIBRA>();
                cfg.CreateMap<DevolucionestpvpcDTO, DEVOLUCIONESTPVPC>();
                cfg.CreateMap<EdadesDTO, EDADES>();
                cfg.CreateMap<Emails_antiguosDTO, EMAILS_ANTIGUOS>();
                cfg.CreateMap<EmpresasDTO, EMPRESAS>();
                cfg.CreateMap<FpagoDTO, FPAGO>();
                cfg.CreateMap<GastosDTO, GASTOS>();
                cfg.CreateMap<GestorusosDTO, GESTORUSOS>();
                cfg.CreateMap<GrupousosDTO, GRUPOUSOS>();
                cfg.CreateMap<Huecos_codigosDTO, HUECOS_CODIGOS>();
                cfg.CreateMap<HuellasDTO, HUELLAS>();
                cfg.CreateMap<Idioma_menusDTO, IDIOMA_MENUS>();
                cfg.CreateMap<Ids_propuestas_trabajadoresDTO, IDS_PROPUESTAS_TRABAJADORES>();
                cfg.CreateMap<Id_segundafaseDTO, ID_SEGUNDAFASE>();
                cfg.CreateMap<Impresora_firmasDTO, IMPRESORA_FIRMAS>();
                // When a destination member's type is itself one of the types registered here,
                // AutoMapper maps that member through the matching pair. A registration can
                // therefore be used indirectly while a different pair is being mapped, and not
                // only by its own map method.
                cfg.CreateMap<InstalacionesDTO, INSTALACIONES>();
                cfg.CreateMap<Instalaciones_centrostrabajoDTO, INSTALACIONES_CENTROSTRABAJO>();
                cfg.CreateMap<Instalaciones_delegacionesDTO, INSTALACIONES_DELEGACIONES>();
                cfg.CreateMap<Instalaciones_grabacionDTO, INSTALACIONES_GRABACION>();
                cfg.CreateMap<Instalaciones_imagenesDTO, INSTALACIONES_IMAGENES>();
                cfg.CreateMap<Instalaciones_recibos_24hDTO, INSTALACIONES_RECIBOS_24H>();
                cfg.CreateMap<LauxiliaresDTO, LAUXILIARES>();
                cfg.CreateMap<LectorDTO, LECTOR>();
                cfg.CreateMap<Lesion_incidenciaDTO, LESION_INCIDENCIA>();
                cfg.CreateMap<LisaltasbajasmesesDTO, LISALTASBAJASMESES>();
                cfg.CreateMap<LisalumnoscursosDTO, LISALUMNOSCURSOS>();
                cfg.CreateMap<LisanalisisabonadosDTO, LISANALISISABONADOS>();
                cfg.CreateMap<LisanalisisdevolucionesDTO, LISANALISISDEVOLUCIONES>();
                cfg.CreateMap<LisasistenciasDTO, LISASISTENCIAS>();
                cfg.CreateMap<LisbajasDTO, LISBAJAS>();
                cfg.CreateMap<LisbloqueosDTO, LISBLOQUEOS>();
                cfg.CreateMap<LiscursoserrorescursillistasDTO, LISCURSOSERRORESCURSILLISTAS>();
                cfg.CreateMap<LisdevolucionesmesDTO, LISDEVOLUCIONESMES>();
                cfg.CreateMap<LiserrorrecibosDTO, LISERRORRECIBOS>();
                cfg.CreateMap<LisgruposDTO, LISGRUPOS>();
                cfg.CreateMap<LisgruposfamiliasDTO, LISGRUPOSFAMILIAS>();
                cfg.CreateMap<LismaterialDTO, LISMATERIAL>();
                cfg.CreateMap<LispromoDTO, LISPROMO>();
                cfg.CreateMap<LisrectificadosDTO, LISRECTIFICADOS>();
                cfg.CreateMap<LisregularizacionDTO, LISREGULARIZACION>();
                cfg.CreateMap<LisremesacursosDTO, LISREMESACURSOS>();
                cfg.CreateMap<LisresumencentrosDTO, LISRESUMENCENTROS>();
                cfg.CreateMap<LisresumendevolucionesDTO, LISRESUMENDEVOLUCIONES>();
                cfg.CreateMap<LisretiradasDTO, LISRETIRADAS>();
                cfg.CreateMap<ListadistribucionDTO, LISTADISTRIBUCION>();
                cfg.CreateMap<ListadosmarketingDTO, LISTADOSMARKETING>();
                // AutoMapper constructs each destination object itself, so every destination type
                // listed here needs a constructor it can call, such as a public parameterless one.
                // A destination type that loses its usable constructor makes its pair fail inside
                // AutoMapper, not at compile time.
                cfg.CreateMap<ListaesperaDTO, LISTAESPERA>();
                cfg.CreateMap<Lista_incidenciasDTO, LISTA_INCIDENCIAS>();
                cfg.CreateMap<List_usosDTO, LIST_USOS>();
                cfg.CreateMap<LisusosactDTO, LISUSOSACT>();
                cfg.CreateMap<LisusosacteliminarDTO, LISUSOSACTELIMINAR>();
                cfg.CreateMap<LisusuariosedadsexoDTO, LISUSUARIOSEDADSEXO>();
                cfg.CreateMap<Log_recibosDTO, LOG_RECIBOS>();
                cfg.CreateMap<Log_webserviceDTO, LOG_WEBSERVICE>();
                cfg.CreateMap<LopdDTO, LOPD>();
                cfg.CreateMap<Lugar_incidenciaDTO, LUGAR_INCIDENCIA>();
                cfg.CreateMap<Maquinas_impresionDTO, MAQUINAS_IMPRESION>();
                cfg.CreateMap<MaterialDTO, MATERIAL>();
                cfg.CreateMap<Matriculas2DTO, MATRICULAS2>();
                cfg.CreateMap<Max_ultreciboDTO, MAX_ULTRECIBO>();
                cfg.CreateMap<MonitoresDTO, MONITORES>();
                cfg.CreateMap<MotivosbloqueosDTO, MOTIVOSBLOQUEOS>();
                cfg.CreateMap<MotivosdevolucionesDTO, MOTIVOSDEVOLUCIONES>();
                cfg.CreateMap<MotivosdevolucionessepaDTO, MOTIVOSDEVOLUCIONESSEPA>();
                cfg.CreateMap<MotivosrectDTO, MOTIVOSRECT>();
                cfg.CreateMap<Motivos_bajasDTO, MOTIVOS_BAJAS>();
                cfg.CreateMap<Motivos_bajas_abonadosDTO, MOTIVOS_BAJAS_ABONADOS>();
                cfg.CreateMap<MovtoscajaDTO, MOVTOSCAJA>();
                cfg.CreateMap<MovtoscargosDTO, MOVTOSCARGOS>();
                cfg.CreateMap<MovtoscomprasDTO, MOVTOSCOMPRAS>();
                cfg.CreateMap<Movtoscuotas1DTO, MOVTOSCUOTAS1>();
                cfg.CreateMap<MovtoscursosDTO, MOVTOSCURSOS>();
                cfg.CreateMap<MovtosdatosDTO, MOVTOSDATOS>();
                cfg.CreateMap<MovtosmatriculaDTO, MOVTOSMATRICULA>();
                cfg.CreateMap<MovtostpvDTO, MOVTOSTPV>();
                cfg.CreateMap<MundosmsDTO, MUNDOSMS>();
                cfg.CreateMap<NivelesDTO, NIVELES>();
                cfg.CreateMap<Numeros_serie_impDTO, NUMEROS_SERIE_IMP>();
                cfg.CreateMap<Pagos_webDTO, PAGOS_WEB>();
                cfg.CreateMap<PaisesDTO, PAISES>();
                cfg.CreateMap<PerfilesDTO, PERFILES>();
                cfg.CreateMap<PerfilesaccesosDTO, PERFILESACCESOS>();
                cfg.CreateMap<PeticionconceptosDTO, PETICIONCONCEPTOS>();
                cfg.CreateMap<Preinscripciones_familiaresDTO, PREINSCRIPCIONES_FAMILIARES>();
                cfg.CreateMap<Preinscripciones_webDTO, PREINSCRIPCIONES_WEB>();
                cfg.CreateMap<Presupuestos_abonadosDTO, PRESUPUESTOS_ABONADOS>();
                cfg.CreateMap<ProfesionesDTO, PROFESIONES>();
                cfg.CreateMap<PromocionDTO, PROMOCION>();
                cfg.CreateMap<Promociones_abonadosDTO, PROMOCIONES_ABONADOS>();
                cfg.CreateMap<Promociones_instalacionesDTO, PROMOCIONES_INSTALACIONES>();
                cfg.CreateMap<Promocion_alta_baja_cuotasDTO, PROMOCION_ALTA_BAJA_CUOTAS>();
                cfg.CreateMap<Promocion_conceptosDTO, PROMOCION_CONCEPTOS>();
                cfg.CreateMap<ProveedoresDTO, PROVEEDORES>();
                cfg.CreateMap<ProvinciasDTO, PROVINCIAS>();
                cfg.CreateMap<PtDTO, PT>();
                // A registration only takes effect through a Mapper.Map call for the same pair.
                // For this one that call is mapRecibosDTO in the second block, which asks for a
                // RECIBOS built from a RecibosDTO.
                cfg.CreateMap<RecibosDTO, RECIBOS>();
                cfg.CreateMap<RecibosdetallesmayoDTO, RECIBOSDETALLESMAYO>();
                cfg.CreateMap<RecibosrectDTO, RECIBOSRECT>();
                cfg.CreateMap<RecibosremesablesDTO, RECIBOSREMESABLES>();
                cfg.CreateMap<Recibos_detallesDTO, RECIBOS_DETALLES>();
                cfg.CreateMap<Recibos_detalles_cursosDTO, RECIBOS_DETALLES_CURSOS>();
                cfg.CreateMap<Recibos_gesportDTO, RECIBOS_GESPORT>();
                cfg.CreateMap<RegistrosDTO, REGISTROS>();
                cfg.CreateMap<RegularizacionDTO, REGULARIZACION>();
                cfg.CreateMap<RegularizacionmaterialDTO, REGULARIZACIONMATERIAL>();
                cfg.CreateMap<RemesacursosDTO, REMESACURSOS>();
                cfg.CreateMap<RenovacioncursosDTO, RENOVACIONCURSOS>();
                cfg.CreateMap<ResumenbajasprevistasporimpagoDTO, RESUMENBAJASPREVISTASPORIMPAGO>();
                cfg.CreateMap<ResumenbajasprevistasresDTO, RESUMENBAJASPREVISTASRES>();
                cfg.CreateMap<ResumencentrosDTO, RESUMENCENTROS>();
                cfg.CreateMap<ResumenfaltascursillistasDTO, RESUMENFALTASCURSILLISTAS>();
                cfg.CreateMap<RetiradasefectivoDTO, RETIRADASEFECTIVO>();
                cfg.CreateMap<RevisioncuotasDTO, REVISIONCUOTAS>();
                cfg.CreateMap<RobinsonsDTO, ROBINSONS>();
                cfg.CreateMap<RolesDTO, ROLES>();
                cfg.CreateMap<SaldosempresasDTO, SALDOSEMPRESAS>();
                cfg.CreateMap<SmsDTO, SMS>();
                cfg.CreateMap<Stock_codlibraDTO, STOCK_CODLIBRA>();
                cfg.CreateMap<SucursalesDTO, SUCURSALES>();
                cfg.CreateMap<TaquillasDTO, TAQUILLAS>();
                cfg.CreateMap<TarjetasDTO, TARJETAS>();
                cfg.CreateMap<Temp_abonados_020517DTO, TEMP_ABONADOS_020517>();
                cfg.CreateMap<Temp_actualizarDTO, TEMP_ACTUALIZAR>();
                cfg.CreateMap<Temp_actualizar2DTO, TEMP_ACTUALIZAR2>();
                cfg.CreateMap<Temp_act_ru_variableDTO, TEMP_ACT_RU_VARIABLE>();
                cfg.CreateMap<Temp_altascursosporcentroDTO, TEMP_ALTASCURSOSPORCENTRO>();
                cfg.CreateMap<Temp_capturasDTO, TEMP_CAPTURAS>();
                cfg.CreateMap<Temp_captura_firmas_subidosDTO, TEMP_CAPTURA_FIRMAS_SUBIDOS>();
                cfg.CreateMap<Temp_codigosDTO, TEMP_CODIGOS>();
                cfg.CreateMap<Temp_conceptosDTO, TEMP_CONCEPTOS>();
                cfg.CreateMap<Temp_cur_lisboaDTO, TEMP_CUR_LISBOA>();
                cfg.CreateMap<Temp_lista_distribucionDTO, TEMP_LISTA_DISTRIBUCION>();
                cfg.CreateMap<Temp_pago_recibo_tarjetaDTO, TEMP_PAGO_RECIBO_TARJETA>();
                cfg.CreateMap<Temp_recibosDTO, TEMP_RECIBOS>();
                cfg.CreateMap<Temp_recibos_gesportDTO, TEMP_RECIBOS_GESPORT>();
                cfg.CreateMap<Temp_peltetec_usuariosDTO, TEMP_PELTETEC_USUARIOS>();
                cfg.CreateMap<TiposaccesosDTO, TIPOSACCESOS>();
                cfg.CreateMap<TiposcuotasDTO, TIPOSCUOTAS>();
                cfg.CreateMap<Tipos_capturasDTO, TIPOS_CAPTURAS>();
                cfg.CreateMap<Tipos_cursosDTO, TIPOS_CURSOS>();
                cfg.CreateMap<Tipo_direccionesDTO, TIPO_DIRECCIONES>();
                cfg.CreateMap<Tipo_documentosDTO, TIPO_DOCUMENTOS>();
                cfg.CreateMap<Tipo_incidenciaDTO, TIPO_INCIDENCIA>();
                cfg.CreateMap<Titulares_cuentasDTO, TITULARES_CUENTAS>();
                cfg.CreateMap<Tmp_abonadosDTO, TMP_ABONADOS>();
                cfg.CreateMap<Tmp_lista_socios_comparativaDTO, TMP_LISTA_SOCIOS_COMPARATIVA>();
                cfg.CreateMap<Tmp_recibosDTO, TMP_RECIBOS>();
                cfg.CreateMap<Tmp_recibos_detallesDTO, TMP_RECIBOS_DETALLES>();
                cfg.CreateMap<Trabajadores_dias_efectivosDTO, TRABAJADORES_DIAS_EFECTIVOS>();
                cfg.CreateMap<Trabajadores_precios_pactadosDTO, TRABAJADORES_PRECIOS_PACTADOS>();
                cfg.CreateMap<TraspasocajasDTO, TRASPASOCAJAS>();
                cfg.CreateMap<Ultimo_accesoDTO, ULTIMO_ACCESO>();
                cfg.CreateMap<UsosDTO, USOS>();
                cfg.CreateMap<Usos1DTO, USOS1>();
                cfg.CreateMap<Usos_logDTO, USOS_LOG>();
                cfg.CreateMap<Usuaariosgesport_usuarioslibraDTO, USUAARIOSGESPORT_USUARIOSLIBRA>();
                // Source and destination members need matching names but not identical types.
                // AutoMapper applies its built-in conversions where the types differ, for example
                // between an int member and an int? member of the same name, so a type change on
                // one side may keep compiling and still map.
                cfg.CreateMap<UsuariosDTO, USUARIOS>();
                cfg.CreateMap<UsuariosaccesosDTO, USUARIOSACCESOS>();
                cfg.CreateMap<UsuariosinstalacionesDTO, USUARIOSINSTALACIONES>();
                cfg.CreateMap<UsuariosperfilesDTO, USUARIOSPERFILES>();
                cfg.CreateMap<Usuarios_rolesDTO, USUARIOS_ROLES>();
                cfg.CreateMap<Usuario_myvitaleDTO, USUARIO_MYVITALE>();
                cfg.CreateMap<VersionDTO, VERSION>();
                cfg.CreateMap<VipDTO, VIP>();
                cfg.CreateMap<Web_bloqueo_cursosDTO, WEB_BLOQUEO_CURSOS>();
                cfg.CreateMap<Web_emailsDTO, WEB_EMAILS>();
                cfg.CreateMap<Web_instalacion_centroDTO, WEB_INSTALACION_CENTRO>();
                cfg.CreateMap<Web_pista_instalacionDTO, WEB_PISTA_INSTALACION>();
                cfg.CreateMap<Web_reserva_pistaDTO, WEB_RESERVA_PISTA>();
                cfg.CreateMap<Web_tipo_instalacion_centroDTO, WEB_TIPO_INSTALACION_CENTRO>();
                cfg.CreateMap<ComunicacionesDTO, COMUNICACIONES>();
                // New pairs go here, before the lambda closes, in the DTO-first order the others
                // use. A single CreateMap only gives the DTO-to-entity direction; an explicit
                // entity-to-DTO map needs ReverseMap or a second CreateMap, as the CONCEPTOS line
                // shows.
                cfg.CreateMap<Comunicaciones_ContestacionesDTO, COMUNICACIONES_CONTESTACIONES>();

            });



        }


        /// <summary>
        /// Entity to DTO. No CreateMap in Initialize goes from ABONADOS to AbonadosDTO, so this
        /// call relies on AutoMapper building a map for the pair when it is first requested, which
        /// ValidateInlineMaps leaves unchecked. The generic argument fixes only the destination.
        /// The source type comes from item at run time, so a subclass of ABONADOS is looked up as
        /// that subclass.
        /// </summary>
        public AbonadosDTO mapABONADOS(ABONADOS item)
        {
            return Mapper.Map<AbonadosDTO>(item);
        }
        /// <summary>
        /// Returns a newly created AbonadosfotosDTO. Item is only read, so reassigning a member of
        /// the returned DTO does not change the entity passed in.
        /// </summary>
        public AbonadosfotosDTO mapABONADOSFOTOS(ABONADOSFOTOS item)
        {
            return Mapper.Map<AbonadosfotosDTO>(item);
        }
        /// <summary>
        /// Only members whose names match between ABONADOS_TEMP and Abonados_tempDTO are copied. A
        /// DTO member with no counterpart keeps its default, for example 0 for an int or null for a
        /// string, and no error is raised because inline maps are not validated.
        /// </summary>
        public Abonados_tempDTO mapABONADOS_TEMP(ABONADOS_TEMP item)
        {
            return Mapper.Map<Abonados_tempDTO>(item);
        }
        public Acceso_minusvalidosDTO mapACCESO_MINUSVALIDOS(ACCESO_MINUSVALIDOS item)
        {
            return Mapper.Map< Acceso_minusvalidosDTO>(item);
        }
        /// <summary>
        /// As for the rest of this block, Initialize must already have run. The method adds nothing
        /// to the configuration and would otherwise reach an unconfigured static Mapper.
        /// </summary>
        public Acceso_simuladoDTO mapACCESO_SIMULADO(ACCESO_SIMULADO item)
        {
            return Mapper.Map<Acceso_simuladoDTO>(item);
        }
        public Acceso_sin_huellaDTO mapACCESO_SIN_HUELLA(ACCESO_SIN_HUELLA item)
        {
            return Mapper.Map<Acceso_sin_huellaDTO>(item);
        }
        /// <summary>
        /// Maps a single ACTIVIDADES. No overload here accepts a collection, so to convert a list a
        /// caller loops over it and calls this once per element.
        /// </summary>
        public ActividadesDTO mapACTIVIDADES(ACTIVIDADES item)
        {
            return Mapper.Map<ActividadesDTO>(item);
        }
        public AgrupacionDTO mapAGRUPACION(AGRUPACION item  )
        {
            return Mapper.Map< AgrupacionDTO>(item);
        }
        public AgrupesteticaDTO mapAGRUPESTETICA(AGRUPESTETICA item)
        {
            return Mapper.Map<AgrupesteticaDTO>(item);
        }
        /// <summary>
        /// A failure while converting a member surfaces as AutoMapper's AutoMapperMappingException
        /// thrown out of this call. Nothing in this class catches it, so the caller sees it
        /// directly.
        /// </summary>
        public AlbaranescompraDTO mapALBARANESCOMPRA(ALBARANESCOMPRA item)
        {
            return Mapper.Map<AlbaranescompraDTO>(item);
        }
        public Alfresco_usuariosDTO mapALFRESCO_USUARIOS(ALFRESCO_USUARIOS item)
        {
            return Mapper.Map<Alfresco_usuariosDTO>(item);
        }
        public ArqueoscajasDTO mapARQUEOSCAJAS(ARQUEOSCAJAS item)
        {
            return Mapper.Map<ArqueoscajasDTO>(item);
        }
        /// <summary>
        /// Besides exact name matches, AutoMapper fills a destination member by flattening. A DTO
        /// member whose name is a source member's name followed by one of that member's own member
        /// names is read through that chain, so Asistencia_cursosDTO can pick up values from
        /// objects reachable from ASISTENCIA_CURSOS.
        /// </summary>
        public Asistencia_cursosDTO mapASISTENCIA_CURSOS(ASISTENCIA_CURSOS item)
        {
            return Mapper.Map<Asistencia_cursosDTO>(item);
        }
        public Bajas_cursillistasDTO mapBAJAS_CURSILLISTAS(BAJAS_CURSILLISTAS item)
        {
            return Mapper.Map<Bajas_cursillistasDTO>(item);
        }
        public Bajas_entradasDTO mapBAJAS_ENTRADAS(BAJAS_ENTRADAS item)
        {
            return Mapper.Map<Bajas_entradasDTO>(item);
        }
        /// <summary>
        /// Creates the BancosDTO itself. A caller that wants to fill an existing DTO has to use
        /// Mapper.Map's two-argument form, which this class does not wrap.
        /// </summary>
        public BancosDTO mapBANCOS(BANCOS item)
        {
            return Mapper.Map<BancosDTO>(item);
        }
        public BloqueosDTO mapBLOQUEOS(BLOQUEOS item)
        {
            return Mapper.Map<BloqueosDTO>(item);
        }
        public BloqueotoallasDTO mapBLOQUEOTOALLAS(BLOQUEOTOALLAS item)
        {
            return Mapper.Map<BloqueotoallasDTO>(item);
        }
        /// <summary>
        /// A property added with the same name to both CAJAS and CajasDTO flows through this method
        /// with no change here. Renaming it on only one side stops it from being copied, and
        /// because this pair is neither registered nor checked, nothing reports it.
        /// </summary>
        public CajasDTO mapCAJAS(CAJAS item)
        {
            return Mapper.Map<CajasDTO>(item);
        }
        public Captura_datos_miembrosDTO mapCAPTURA_DATOS_MIEMBROS(CAPTURA_DATOS_MIEMBROS item)
        {
            return Mapper.Map<Captura_datos_miembrosDTO>(item);
        }
        public Captura_datos_subidosDTO mapCAPTURA_DATOS_SUBIDOS(CAPTURA_DATOS_SUBIDOS item)
        {
            return Mapper.Map<Captura_datos_subidosDTO>(item);
        }
        public Captura_datos_titularDTO mapCAPTURA_DATOS_TITULAR(CAPTURA_DATOS_TITULAR item)
        {
            return Mapper.Map<Captura_datos_titularDTO>(item);
        }
        public Captura_firmas_subidosDTO mapCAPTURA_FIRMAS_SUBIDOS(CAPTURA_FIRMAS_SUBIDOS item)
        {
            return Mapper.Map<Captura_firmas_subidosDTO>(item);
        }
        public CargardevueltosDTO mapCARGARDEVUELTOS(CARGARDEVUELTOS item)
        {
            return Mapper.Map<CargardevueltosDTO>(item);
        }
        /// <summary>
        /// CARGOS to CargosDTO is not among the registrations, so the rules for this direction are
        /// whatever AutoMapper infers from the two types. The CargosDTO-to-CARGOS registration has
        /// no effect on this call.
        /// </summary>
        public CargosDTO mapCARGOS(CARGOS item)
        {
            return Mapper.Map<CargosDTO>(item);
        }
        public CarnetsDTO mapCARNETS(CARNETS item)
        {
            return Mapper.Map<CarnetsDTO>(item);
        }
        public Causa_incidenciaDTO mapCAUSA_INCIDENCIA(CAUSA_INCIDENCIA item)
        {
            return Mapper.Map<Causa_incidenciaDTO>(item);
        }
        public CentroscosteDTO mapCENTROSCOSTE(CENTROSCOSTE item)
        {
            return Mapper.Map<CentroscosteDTO>(item);
        }
        /// <summary>
        /// Produces an Evdevik_titularDTO from an EVDEVIK_TITULAR. Its counterpart is
        /// mapEvdevik_titularDTO in the second block, but the two directions share no
        /// configuration, so a member that maps one way need not map back.
        /// </summary>
        public Evdevik_titularDTO mapEVDEVIK_TITULAR(EVDEVIK_TITULAR item)
        {
            return Mapper.Map<Evdevik_titularDTO>(item);
        }
        public Clasificacion_incidenciaDTO mapCLASIFICACION_INCIDENCIA(CLASIFICACION_INCIDENCIA item)
        {
            return Mapper.Map<Clasificacion_incidenciaDTO>(item);
        }
        public CodesteticaDTO mapCODESTETICA(CODESTETICA item)
        {
            return Mapper.Map<CodesteticaDTO>(item);
        }
        public Codigos_facturacionDTO mapCODIGOS_FACTURACION(CODIGOS_FACTURACION item)
        {
            return Mapper.Map<Codigos_facturacionDTO>(item);
        }
        public Codigos_postalesDTO mapCODIGOS_POSTALES(CODIGOS_POSTALES item)
        {
            return Mapper.Map<Codigos_postalesDTO>(item);
        }
        public Cod_motivos_bajasDTO mapCOD_MOTIVOS_BAJAS(COD_MOTIVOS_BAJAS item)
        {
            return Mapper.Map<Cod_motivos_bajasDTO>(item);
        }
        public Concelhos_ptDTO mapCONCELHOS_PT(CONCELHOS_PT item)
        {
            return Mapper.Map<Concelhos_ptDTO>(item);
        }
        /// <summary>
        /// The one entity-to-DTO method backed by an explicit registration: ReverseMap on the
        /// ConceptosDTO line in Initialize declares CONCEPTOS to ConceptosDTO. The reversed map
        /// mirrors the forward member pairing, so members paired by name on the way to CONCEPTOS
        /// are paired the same way coming back.
        /// </summary>
        public ConceptosDTO mapCONCEPTOS(CONCEPTOS item)
        {
            return Mapper.Map<ConceptosDTO>(item);
        }
        public ConceptosMatriculas2DTO mapCONCEPTOSMATRICULAS2(ConceptosMatriculas2DTO item)
        {
            return Mapper.Map<ConceptosMatriculas2DTO>(item);
        }
        public ConceptoscomprasDTO mapCONCEPTOSCOMPRAS(CONCEPTOSCOMPRAS item)
        {
            return Mapper.Map<ConceptoscomprasDTO>(item);
        }
        public ConceptoslibraDTO mapCONCEPTOSLIBRA(CONCEPTOSLIBRA item)
        {
            return Mapper.Map<ConceptoslibraDTO>(item);
        }
        public ConceptosrapidosDTO mapCONCEPTOSRAPIDOS(CONCEPTOSRAPIDOS item)
        {
            return Mapper.Map<ConceptosrapidosDTO>(item);
        }
        public ConceptosrapidoscompraDTO mapCONCEPTOSRAPIDOSCOMPRA(CONCEPTOSRAPIDOSCOMPRA item)
        {
            return Mapper.Map<ConceptosrapidoscompraDTO>(item);
        }
        public Conceptos_sin_limiteDTO mapCONCEPTOS_SIN_LIMITE(CONCEPTOS_SIN_LIMITE item)
        {
            return Mapper.Map<Conceptos_sin_limiteDTO>(item);
        }
        public ContadordineroDTO mapCONTADORDINERO(CONTADORDINERO item)
        {
            return Mapper.Map<ContadordineroDTO>(item);
        }
        public Contadores_impresionDTO mapCONTADORES_IMPRESION(CONTADORES_IMPRESION item)
        {
            return Mapper.Map<Contadores_impresionDTO>(item);
        }
        public Convenio_libra_horariosDTO mapCONVENIO_LIBRA_HORARIOS(CONVENIO_LIBRA_HORARIOS item)
        {
            return Mapper.Map<Convenio_libra_horariosDTO>(item);
        }
        public CtasbancoinstalacionDTO mapCTASBANCOINSTALACION(CTASBANCOINSTALACION item)
        {
            return Mapper.Map<CtasbancoinstalacionDTO>(item);
        }
        public CuentasbancariasDTO mapCUENTASBANCARIAS(CUENTASBANCARIAS item)
        {
            return Mapper.Map<CuentasbancariasDTO>(item);
        }
        /// <summary>
        /// Turns a CUOTAS into a CuotasDTO. The source type is read from item at run time, so the
        /// declared parameter type only limits what callers can pass; it does not choose which map
        /// AutoMapper selects.
        /// </summary>
        public CuotasDTO mapCUOTAS(CUOTAS item)
        {
            return Mapper.Map<CuotasDTO>(item);
        }
        
        public Cuotas2DTO mapCUOTAS2(Cuotas2DTO item)
        {
            return Mapper.Map<Cuotas2DTO>(item);
        }
        public Cuotas_equivalentesDTO mapCUOTAS_EQUIVALENTES(CUOTAS_EQUIVALENTES item)
        {
            return Mapper.Map<Cuotas_equivalentesDTO>(item);
        }
        /// <summary>
        /// Maps CURSOS to CursosDTO, copying members by name. Any member on CursosDTO that CURSOS
        /// lacks stays at its default, such as false for a bool.
        /// </summary>
        public CursosDTO mapCURSOS(CURSOS item)
        {
            return Mapper.Map<CursosDTO>(item);
        }
        public Cursos3tDTO mapCURSOS3T(CURSOS3T item)
        {
            return Mapper.Map<Cursos3tDTO>(item);
        }
        public Cursos_2017_2018DTO mapCURSOS_2017_2018(CURSOS_2017_2018 item)
        {
            return Mapper.Map<Cursos_2017_2018DTO>(item);
        }
        public Cursos_abrilDTO mapCURSOS_ABRIL(CURSOS_ABRIL item)
        {
            return Mapper.Map<Cursos_abrilDTO>(item);
        }
        public Cursos_cifrasDTO mapCURSOS_CIFRAS(CURSOS_CIFRAS item)
        {
            return Mapper.Map<Cursos_cifrasDTO>(item);
        }
        public Cursos_mayoDTO mapCURSOS_MAYO(CURSOS_MAYO item)
        {
            return Mapper.Map<Cursos_mayoDTO>(item);
        }
        public Cursos_renovacionDTO mapCURSOS_RENOVACION(CURSOS_RENOVACION item)
        {
            return Mapper.Map<Cursos_renovacionDTO>(item);
        }
        /// <summary>
        /// Uses the same single-call shape as the rest: item goes straight to Mapper.Map with the
        /// DTO type as the destination, and whatever Mapper.Map returns is handed back unchanged.
        /// </summary>
        public DepartamentosDTO mapDEPARTAMENTOS(DEPARTAMENTOS item)
        {
            return Mapper.Map<DepartamentosDTO>(item);
        }
        public Departamentos_empresaDTO mapDEPARTAMENTOS_EMPRESA(DEPARTAMENTOS_EMPRESA item)
        {
            return Mapper.Map<Departamentos_empresaDTO>(item);
        }
        public DeptoslibraDTO mapDEPTOSLIBRA(DEPTOSLIBRA item)
        {
            return Mapper.Map<DeptoslibraDTO>(item);
        }
        public DevolucionestpvpcDTO mapDEVOLUCIONESTPVPC(DEVOLUCIONESTPVPC item)
        {
            return Mapper.Map<DevolucionestpvpcDTO>(item);
        }
        public EdadesDTO mapEDADES(EDADES item)
        {
            return Mapper.Map<EdadesDTO>(item);
        }
        public Emails_antiguosDTO mapEMAILS_ANTIGUOS(EMAILS_ANTIGUOS item)
        {
            return Mapper.Map<Emails_antiguosDTO>(item);
        }
        public EmpresasDTO mapEMPRESAS(EMPRESAS item)
        {
            return Mapper.Map<EmpresasDTO>(item);
        }
        /// <summary>
        /// Maps FPAGO to FpagoDTO. AutoMapper builds the mapping plan for a pair on its first use,
        /// so the first call here does that extra work and later calls reuse the plan.
        /// </summary>
        public FpagoDTO mapFPAGO(FPAGO item)
        {
            return Mapper.Map<FpagoDTO>(item);
        }
        public GastosDTO mapGASTOS(GASTOS item)
        {
            return Mapper.Map<GastosDTO>(item);
        }
        public GestorusosDTO mapGESTORUSOS(GESTORUSOS item)
        {
            return Mapper.Map<GestorusosDTO>(item);
        }
        public GrupousosDTO mapGRUPOUSOS(GRUPOUSOS item)
        {
            return Mapper.Map<GrupousosDTO>(item);
        }
        public Huecos_codigosDTO mapHUECOS_CODIGOS(HUECOS_CODIGOS item)
        {
            return Mapper.Map<Huecos_codigosDTO>(item);
        }
        /// <summary>
        /// Maps HUELLAS to HuellasDTO. No member is renamed or converted by configuration in this
        /// file, so the DTO receives exactly the entity's same-named members and nothing else.
        /// </summary>
        public HuellasDTO mapHUELLAS(HUELLAS item)
        {
            return Mapper.Map<HuellasDTO>(item);
        }
        public Idioma_menusDTO mapIDIOMA_MENUS(IDIOMA_MENUS item)
        {
            return Mapper.Map<Idioma_menusDTO>(item);
        }
        public Ids_propuestas_trabajadoresDTO mapIDS_PROPUESTAS_TRABAJADORES(IDS_PROPUESTAS_TRABAJADORES item)
        {
            return Mapper.Map<Ids_propuestas_trabajadoresDTO>(item);
        }
        public Id_segundafaseDTO mapID_SEGUNDAFASE(ID_SEGUNDAFASE item)
        {
            return Mapper.Map<Id_segundafaseDTO>(item);
        }
        public Impresora_firmasDTO mapIMPRESORA_FIRMAS(IMPRESORA_FIRMAS item)
        {
            return Mapper.Map<Impresora_firmasDTO>(item);
        }
        /// <summary>
        /// Maps INSTALACIONES to InstalacionesDTO. The Instalaciones_* pairs that follow are
        /// separate type pairs, and mapping one of them involves another only when a member of one
        /// has the other's type.
        /// </summary>
        public InstalacionesDTO mapINSTALACIONES(INSTALACIONES item)
        {
            return Mapper.Map<InstalacionesDTO>(item);
        }
        public Instalaciones_centrostrabajoDTO mapINSTALACIONES_CENTROSTRABAJO(INSTALACIONES_CENTROSTRABAJO item)
        {
            return Mapper.Map<Instalaciones_centrostrabajoDTO>(item);
        }
        public Instalaciones_delegacionesDTO mapINSTALACIONES_DELEGACIONES(INSTALACIONES_DELEGACIONES item)
        {
            return Mapper.Map<Instalaciones_delegacionesDTO>(item);
        }
        public Instalaciones_grabacionDTO mapINSTALACIONES_GRABACION(INSTALACIONES_GRABACION item)
        {
            return Mapper.Map<Instalaciones_grabacionDTO>(item);
        }
        public Instalaciones_imagenesDTO mapINSTALACIONES_IMAGENES(INSTALACIONES_IMAGENES item)
        {
            return Mapper.Map<Instalaciones_imagenesDTO>(item);
        }
        public Instalaciones_recibos_24hDTO mapINSTALACIONES_RECIBOS_24H(INSTALACIONES_RECIBOS_24H item)
        {
            return Mapper.Map<Instalaciones_recibos_24hDTO>(item);
        }
        /// <summary>
        /// Maps LAUXILIARES to LauxiliaresDTO. Like its neighbours, this is an instance method that
        /// reads no instance data, so every instance of this class gives the same result.
        /// </summary>
        public LauxiliaresDTO mapLAUXILIARES(LAUXILIARES item)
        {
            return Mapper.Map<LauxiliaresDTO>(item);
        }
        public LectorDTO mapLECTOR(LECTOR item)
        {
            return Mapper.Map<LectorDTO>(item);
        }
        public Lesion_incidenciaDTO mapLESION_INCIDENCIA(LESION_INCIDENCIA item)
        {
            return Mapper.Map<Lesion_incidenciaDTO>(item);
        }
        public LisaltasbajasmesesDTO mapLISALTASBAJASMESES(LISALTASBAJASMESES item)
        {
            return Mapper.Map<LisaltasbajasmesesDTO>(item);
        }
        public LisalumnoscursosDTO mapLISALUMNOSCURSOS(LISALUMNOSCURSOS item)
        {
            return Mapper.Map<LisalumnoscursosDTO>(item);
        }
        public LisanalisisabonadosDTO mapLISANALISISABONADOS(LISANALISISABONADOS item)
        {
            return Mapper.Map<LisanalisisabonadosDTO>(item);
        }
        public LisanalisisdevolucionesDTO mapLISANALISISDEVOLUCIONES(LISANALISISDEVOLUCIONES item)
        {
            return Mapper.Map<LisanalisisdevolucionesDTO>(item);
        }
        /// <summary>
        /// The Lis-prefixed pairs from here on follow the same entity-to-DTO shape. Each relies on
        /// the map AutoMapper builds for its unregistered pair, so a DTO member with no same-named
        /// entity member comes back at its default.
        /// </summary>
        public LisasistenciasDTO mapLISASISTENCIAS(LISASISTENCIAS item)
        {
            return Mapper.Map<LisasistenciasDTO>(item);
        }
        public LisbajasDTO mapLISBAJAS(LISBAJAS item)
        {
            return Mapper.Map<LisbajasDTO>(item);
        }
        public LisbloqueosDTO mapLISBLOQUEOS(LISBLOQUEOS item)
        {
            return Mapper.Map<LisbloqueosDTO>(item);
        }
        public LiscursoserrorescursillistasDTO mapLISCURSOSERRORESCURSILLISTAS(LISCURSOSERRORESCURSILLISTAS item)
        {
            return Mapper.Map<LiscursoserrorescursillistasDTO>(item);
        }
        public LisdevolucionesmesDTO mapLISDEVOLUCIONESMES(LISDEVOLUCIONESMES item)
        {
            return Mapper.Map<LisdevolucionesmesDTO>(item);
        }
        public LiserrorrecibosDTO mapLISERRORRECIBOS(LISERRORRECIBOS item)
        {
            return Mapper.Map<LiserrorrecibosDTO>(item);
        }
        /// <summary>
        /// Maps LISGRUPOS to LisgruposDTO. If the two types share no member names at all, the
        /// result is a LisgruposDTO with every member at its default rather than an error, because
        /// the inline map is not validated.
        /// </summary>
        public LisgruposDTO mapLISGRUPOS(LISGRUPOS item)
        {
            return Mapper.Map<LisgruposDTO>(item);
        }
        public LisgruposfamiliasDTO mapLISGRUPOSFAMILIAS(LISGRUPOSFAMILIAS item)
        {
            return Mapper.Map<LisgruposfamiliasDTO>(item);
        }
        public LismaterialDTO mapLISMATERIAL(LISMATERIAL item)
        {
            return Mapper.Map<LismaterialDTO>(item);
        }
        public LispromoDTO mapLISPROMO(LISPROMO item)
        {
            return Mapper.Map<LispromoDTO>(item);
        }
        public LisrectificadosDTO mapLISRECTIFICADOS(LISRECTIFICADOS item)
        {
            return Mapper.Map<LisrectificadosDTO>(item);
        }
        public LisregularizacionDTO mapLISREGULARIZACION(LISREGULARIZACION item)
        {
            return Mapper.Map<LisregularizacionDTO>(item);
        }
        public LisremesacursosDTO mapLISREMESACURSOS(LISREMESACURSOS item)
        {
            return Mapper.Map<LisremesacursosDTO>(item);
        }
        public LisresumencentrosDTO mapLISRESUMENCENTROS(LISRESUMENCENTROS item)
        {
            return Mapper.Map<LisresumencentrosDTO>(item);
        }
        public LisresumendevolucionesDTO mapLISRESUMENDEVOLUCIONES(LISRESUMENDEVOLUCIONES item)
        {
            return Mapper.Map<LisresumendevolucionesDTO>(item);
        }
        public LisretiradasDTO mapLISRETIRADAS(LISRETIRADAS item)
        {
            return Mapper.Map<LisretiradasDTO>(item);
        }
        /// <summary>
        /// Mapper.Map&lt;ListadistribucionDTO&gt; returns that exact type. The generic argument and
        /// the method's return type therefore have to name the same DTO, and changing only one of
        /// them stops the file from compiling unless the types are related.
        /// </summary>
        public ListadistribucionDTO mapLISTADISTRIBUCION(LISTADISTRIBUCION item)
        {
            return Mapper.Map<ListadistribucionDTO>(item);
        }
        public ListadosmarketingDTO mapLISTADOSMARKETING(LISTADOSMARKETING item)
        {
            return Mapper.Map<ListadosmarketingDTO>(item);
        }
        public ListaesperaDTO mapLISTAESPERA(LISTAESPERA item)
        {
            return Mapper.Map<ListaesperaDTO>(item);
        }
        public Lista_incidenciasDTO mapLISTA_INCIDENCIAS(LISTA_INCIDENCIAS item)
        {
            return Mapper.Map<Lista_incidenciasDTO>(item);
        }
        public List_usosDTO mapLIST_USOS(LIST_USOS item)
        {
            return Mapper.Map<List_usosDTO>(item);
        }
        public LisusosactDTO mapLISUSOSACT(LISUSOSACT item)
        {
            return Mapper.Map<LisusosactDTO>(item);
        }
        public LisusosacteliminarDTO mapLISUSOSACTELIMINAR(LISUSOSACTELIMINAR item)
        {
            return Mapper.Map<LisusosacteliminarDTO>(item);
        }
        public LisusuariosedadsexoDTO mapLISUSUARIOSEDADSEXO(LISUSUARIOSEDADSEXO item)
        {
            return Mapper.Map<LisusuariosedadsexoDTO>(item);
        }
        /// <summary>
        /// Maps LOG_RECIBOS to Log_recibosDTO. Entity members without a DTO counterpart are ignored
        /// and never reported, because AutoMapper's checks concern unfilled destination members,
        /// not unused source ones.
        /// </summary>
        public Log_recibosDTO mapLOG_RECIBOS(LOG_RECIBOS item)
        {
            return Mapper.Map<Log_recibosDTO>(item);
        }
        public Log_webserviceDTO mapLOG_WEBSERVICE(LOG_WEBSERVICE item)
        {
            return Mapper.Map<Log_webserviceDTO>(item);
        }
        public LopdDTO mapLOPD(LOPD item)
        {
            return Mapper.Map<LopdDTO>(item);
        }
        public Lugar_incidenciaDTO mapLUGAR_INCIDENCIA(LUGAR_INCIDENCIA item)
        {
            return Mapper.Map<Lugar_incidenciaDTO>(item);
        }
        public Maquinas_impresionDTO mapMAQUINAS_IMPRESION(MAQUINAS_IMPRESION item)
        {
            return Mapper.Map<Maquinas_impresionDTO>(item);
        }
        /// <summary>
        /// Maps MATERIAL to MaterialDTO. Its counterpart mapMaterialDTO uses the declared
        /// MaterialDTO-to-MATERIAL registration, so a round trip through both methods passes
        /// through one inferred map and one declared map.
        /// </summary>
        public MaterialDTO mapMATERIAL(MATERIAL item)
        {
            return Mapper.Map<MaterialDTO>(item);
        }
        public Matriculas2DTO mapMATRICULAS2(MATRICULAS2 item)
        {
            return Mapper.Map<Matriculas2DTO>(item);
        }
        public Max_ultreciboDTO mapMAX_ULTRECIBO(MAX_ULTRECIBO item)
        {
            return Mapper.Map<Max_ultreciboDTO>(item);
        }
        public MonitoresDTO mapMONITORES(MONITORES item)
        {
            return Mapper.Map<MonitoresDTO>(item);
        }
        public MotivosbloqueosDTO mapMOTIVOSBLOQUEOS(MOTIVOSBLOQUEOS item)
        {
            return Mapper.Map<MotivosbloqueosDTO>(item);
        }
        public MotivosdevolucionesDTO mapMOTIVOSDEVOLUCIONES(MOTIVOSDEVOLUCIONES item)
        {
            return Mapper.Map<MotivosdevolucionesDTO>(item);
        }
        public MotivosdevolucionessepaDTO mapMOTIVOSDEVOLUCIONESSEPA(MOTIVOSDEVOLUCIONESSEPA item)
        {
            return Mapper.Map<MotivosdevolucionessepaDTO>(item);
        }
        public MotivosrectDTO mapMOTIVOSRECT(MOTIVOSRECT item)
        {
            return Mapper.Map<MotivosrectDTO>(item);
        }
        public Motivos_bajasDTO mapMOTIVOS_BAJAS(MOTIVOS_BAJAS item)
        {
            return Mapper.Map<Motivos_bajasDTO>(item);
        }
        public Motivos_bajas_abonadosDTO mapMOTIVOS_BAJAS_ABONADOS(MOTIVOS_BAJAS_ABONADOS item)
        {
            return Mapper.Map<Motivos_bajas_abonadosDTO>(item);
        }
        /// <summary>
        /// Maps MOVTOSCAJA to MovtoscajaDTO. For this pair and each Movtos pair that follows, the
        /// registered direction in Initialize is DTO to entity, not the direction used here.
        /// </summary>
        public MovtoscajaDTO mapMOVTOSCAJA(MOVTOSCAJA item)
        {
            return Mapper.Map<MovtoscajaDTO>(item);
        }
        public MovtoscargosDTO mapMOVTOSCARGOS(MOVTOSCARGOS item)
        {
            return Mapper.Map<MovtoscargosDTO>(item);
        }
        public MovtoscomprasDTO mapMOVTOSCOMPRAS(MOVTOSCOMPRAS item)
        {
            return Mapper.Map<MovtoscomprasDTO>(item);
        }
        public Movtoscuotas1DTO mapMOVTOSCUOTAS1(MOVTOSCUOTAS1 item)
        {
            return Mapper.Map<Movtoscuotas1DTO>(item);
        }
        public MovtoscursosDTO mapMOVTOSCURSOS(MOVTOSCURSOS item)
        {
            return Mapper.Map<MovtoscursosDTO>(item);
        }
        public MovtoscursosDTO map2MOVTOSCURSOS(MovtoscursosDTO item)
        {
            return Mapper.Map<MovtoscursosDTO>(item);
        }
        
        public MovtosdatosDTO mapMOVTOSDATOS(MOVTOSDATOS item)
        {
            return Mapper.Map<MovtosdatosDTO>(item);
        }
        public MovtosmatriculaDTO mapMOVTOSMATRICULA(MOVTOSMATRICULA item)
        {
            return Mapper.Map<MovtosmatriculaDTO>(item);
        }
        public MovtostpvDTO mapMOVTOSTPV(MOVTOSTPV item)
        {
            return Mapper.Map<MovtostpvDTO>(item);
        }
        public MundosmsDTO mapMUNDOSMS(MUNDOSMS item)
        {
            return Mapper.Map<MundosmsDTO>(item);
        }
        /// <summary>
        /// Maps NIVELES to NivelesDTO. Explicit rules for this direction, such as ignoring a
        /// member, would need a CreateMap&lt;NIVELES, NivelesDTO&gt; or a ReverseMap in Initialize,
        /// because this method has nowhere to carry them.
        /// </summary>
        public NivelesDTO mapNIVELES(NIVELES item)
        {
            return Mapper.Map<NivelesDTO>(item);
        }
        public Numeros_serie_impDTO mapNUMEROS_SERIE_IMP(NUMEROS_SERIE_IMP item)
        {
            return Mapper.Map<Numeros_serie_impDTO>(item);
        }
        public Pagos_webDTO mapPAGOS_WEB(Pagos_webDTO item)
        {
            return Mapper.Map<Pagos_webDTO>(item);
        }
        public PaisesDTO mapPAISES(PAISES item)
        {
            return Mapper.Map<PaisesDTO>(item);
        }
        public PerfilesDTO mapPERFILES(PERFILES item)
        {
            return Mapper.Map<PerfilesDTO>(item);
        }
        public PerfilesaccesosDTO mapPERFILESACCESOS(PERFILESACCESOS item)
        {
            return Mapper.Map<PerfilesaccesosDTO>(item);
        }
        public PeticionconceptosDTO mapPETICIONCONCEPTOS(PETICIONCONCEPTOS item)
        {
            return Mapper.Map<PeticionconceptosDTO>(item);
        }
        public Preinscripciones_familiaresDTO mapPREINSCRIPCIONES_FAMILIARES(PREINSCRIPCIONES_FAMILIARES item)
        {
            return Mapper.Map<Preinscripciones_familiaresDTO>(item);
        }
        public Preinscripciones_webDTO mapPREINSCRIPCIONES_WEB(PREINSCRIPCIONES_WEB item)
        {
            return Mapper.Map<Preinscripciones_webDTO>(item);
        }
        public Presupuestos_abonadosDTO mapPRESUPUESTOS_ABONADOS(PRESUPUESTOS_ABONADOS item)
        {
            return Mapper.Map<Presupuestos_abonadosDTO>(item);
        }
        public ProfesionesDTO mapPROFESIONES(PROFESIONES item)
        {
            return Mapper.Map<ProfesionesDTO>(item);
        }
        /// <summary>
        /// Maps PROMOCION to PromocionDTO. The Promocion* and Promociones_* pairs below are
        /// independent of this one, and each has its own DTO type, entity type and method.
        /// </summary>
        public PromocionDTO mapPROMOCION(PROMOCION item)
        {
            return Mapper.Map<PromocionDTO>(item);
        }
        public Promociones_abonadosDTO mapPROMOCIONES_ABONADOS(PROMOCIONES_ABONADOS item)
        {
            return Mapper.Map<Promociones_abonadosDTO>(item);
        }
        public Promociones_instalacionesDTO mapPROMOCIONES_INSTALACIONES(PROMOCIONES_INSTALACIONES item)
        {
            return Mapper.Map<Promociones_instalacionesDTO>(item);
        }
        public Promocion_alta_baja_cuotasDTO mapPROMOCION_ALTA_BAJA_CUOTAS(PROMOCION_ALTA_BAJA_CUOTAS item)
        {
            return Mapper.Map<Promocion_alta_baja_cuotasDTO>(item);
        }
        public Promocion_conceptosDTO mapPROMOCION_CONCEPTOS(PROMOCION_CONCEPTOS item)
        {
            return Mapper.Map<Promocion_conceptosDTO>(item);
        }
        public ProveedoresDTO mapPROVEEDORES(PROVEEDORES item)
        {
            return Mapper.Map<ProveedoresDTO>(item);
        }
        public ProvinciasDTO mapPROVINCIAS(PROVINCIAS item)
        {
            return Mapper.Map<ProvinciasDTO>(item);
        }
        public PtDTO mapPT(PT item)
        {
            return Mapper.Map<PtDTO>(item);
        }
        /// <summary>
        /// Maps RECIBOS to RecibosDTO. The returned DTO carries only what the mapping copied, so
        /// any value that is not a same-named entity member has to be set by the caller after this
        /// returns.
        /// </summary>
        public RecibosDTO mapRECIBOS(RECIBOS item)
        {
            return Mapper.Map<RecibosDTO>(item);
        }
        public RecibosdetallesmayoDTO mapRECIBOSDETALLESMAYO(RECIBOSDETALLESMAYO item)
        {
            return Mapper.Map<RecibosdetallesmayoDTO>(item);
        }
        public RecibosrectDTO mapRECIBOSRECT(RECIBOSRECT item)
        {
            return Mapper.Map<RecibosrectDTO>(item);
        }
        public RecibosremesablesDTO mapRECIBOSREMESABLES(RECIBOSREMESABLES item)
        {
            return Mapper.Map<RecibosremesablesDTO>(item);
        }
        public Recibos_detallesDTO mapRECIBOS_DETALLES(RECIBOS_DETALLES item)
        {
            return Mapper.Map<Recibos_detallesDTO>(item);
        }
        public Recibos_detalles_cursosDTO mapRECIBOS_DETALLES_CURSOS(RECIBOS_DETALLES_CURSOS item)
        {
            return Mapper.Map<Recibos_detalles_cursosDTO>(item);
        }
        public Recibos_gesportDTO mapRECIBOS_GESPORT(RECIBOS_GESPORT item)
        {
            return Mapper.Map<Recibos_gesportDTO>(item);
        }
        /// <summary>
        /// Maps REGISTROS to RegistrosDTO. If AutoMapper cannot convert some entity member into the
        /// DTO member's type, Mapper.Map throws and this method returns nothing.
        /// </summary>
        public RegistrosDTO mapREGISTROS(REGISTROS item)
        {
            return Mapper.Map<RegistrosDTO>(item);
        }
        public RegularizacionDTO mapREGULARIZACION(REGULARIZACION item)
        {
            return Mapper.Map<RegularizacionDTO>(item);
        }
        public RegularizacionmaterialDTO mapREGULARIZACIONMATERIAL(REGULARIZACIONMATERIAL item)
        {
            return Mapper.Map<RegularizacionmaterialDTO>(item);
        }
        public RemesacursosDTO mapREMESACURSOS(REMESACURSOS item)
        {
            return Mapper.Map<RemesacursosDTO>(item);
        }
        public RenovacioncursosDTO mapRENOVACIONCURSOS(RENOVACIONCURSOS item)
        {
            return Mapper.Map<RenovacioncursosDTO>(item);
        }
        public ResumenbajasprevistasporimpagoDTO mapRESUMENBAJASPREVISTASPORIMPAGO(RESUMENBAJASPREVISTASPORIMPAGO item)
        {
            return Mapper.Map<ResumenbajasprevistasporimpagoDTO>(item);
        }
        public ResumenbajasprevistasresDTO mapRESUMENBAJASPREVISTASRES(RESUMENBAJASPREVISTASRES item)
        {
            return Mapper.Map<ResumenbajasprevistasresDTO>(item);
        }
        public ResumencentrosDTO mapRESUMENCENTROS(RESUMENCENTROS item)
        {
            return Mapper.Map<ResumencentrosDTO>(item);
        }
        public ResumenfaltascursillistasDTO mapRESUMENFALTASCURSILLISTAS(RESUMENFALTASCURSILLISTAS item)
        {
            return Mapper.Map<ResumenfaltascursillistasDTO>(item);
        }
        public RetiradasefectivoDTO mapRETIRADASEFECTIVO(RETIRADASEFECTIVO item)
        {
            return Mapper.Map<RetiradasefectivoDTO>(item);
        }
        public RevisioncuotasDTO mapREVISIONCUOTAS(REVISIONCUOTAS item)
        {
            return Mapper.Map<RevisioncuotasDTO>(item);
        }
        /// <summary>
        /// Maps ROBINSONS to RobinsonsDTO. No check runs on item before it is passed to Mapper.Map,
        /// so whatever Mapper.Map does with the value it receives is what the caller gets back.
        /// </summary>
        public RobinsonsDTO mapROBINSONS(ROBINSONS item)
        {
            return Mapper.Map<RobinsonsDTO>(item);
        }
        public RolesDTO mapROLES(ROLES item)
        {
            return Mapper.Map<RolesDTO>(item);
        }
        public SaldosempresasDTO mapSALDOSEMPRESAS(SALDOSEMPRESAS item)
        {
            return Mapper.Map<SaldosempresasDTO>(item);
        }
        public SmsDTO mapSMS(SMS item)
        {
            return Mapper.Map<SmsDTO>(item);
        }
        public Stock_codlibraDTO mapSTOCK_CODLIBRA(STOCK_CODLIBRA item)
        {
            return Mapper.Map<Stock_codlibraDTO>(item);
        }
        public SucursalesDTO mapSUCURSALES(SUCURSALES item)
        {
            return Mapper.Map<SucursalesDTO>(item);
        }
        /// <summary>
        /// Maps TAQUILLAS to TaquillasDTO. AutoMapper matches member names without regard to case,
        /// so a member spelled in upper case on the entity and in mixed case on the DTO still pairs
        /// up.
        /// </summary>
        public TaquillasDTO mapTAQUILLAS(TAQUILLAS item)
        {
            return Mapper.Map<TaquillasDTO>(item);
        }
        public TarjetasDTO mapTARJETAS(TARJETAS item)
        {
            return Mapper.Map<TarjetasDTO>(item);
        }
        public Temp_abonados_020517DTO mapTEMP_ABONADOS_020517(TEMP_ABONADOS_020517 item)
        {
            return Mapper.Map<Temp_abonados_020517DTO>(item);
        }
        public Temp_actualizarDTO mapTEMP_ACTUALIZAR(TEMP_ACTUALIZAR item)
        {
            return Mapper.Map<Temp_actualizarDTO>(item);
        }
        public Temp_actualizar2DTO mapTEMP_ACTUALIZAR2(TEMP_ACTUALIZAR2 item)
        {
            return Mapper.Map<Temp_actualizar2DTO>(item);
        }
        public Temp_act_ru_variableDTO mapTEMP_ACT_RU_VARIABLE(TEMP_ACT_RU_VARIABLE item)
        {
            return Mapper.Map<Temp_act_ru_variableDTO>(item);
        }
        public Temp_altascursosporcentroDTO mapTEMP_ALTASCURSOSPORCENTRO(TEMP_ALTASCURSOSPORCENTRO item)
        {
            return Mapper.Map<Temp_altascursosporcentroDTO>(item);
        }
        /// <summary>
        /// The Temp_ pairs from here to TEMP_PELTETEC_USUARIOS follow the same entity-to-DTO shape.
        /// Each runs on a map AutoMapper infers, because Initialize declares only the DTO-to-entity
        /// direction for them.
        /// </summary>
        public Temp_capturasDTO mapTEMP_CAPTURAS(TEMP_CAPTURAS item)
        {
            return Mapper.Map<Temp_capturasDTO>(item);
        }
        public Temp_captura_firmas_subidosDTO mapTEMP_CAPTURA_FIRMAS_SUBIDOS(TEMP_CAPTURA_FIRMAS_SUBIDOS item)
        {
            return Mapper.Map<Temp_captura_firmas_subidosDTO>(item);
        }
        public Temp_codigosDTO mapTEMP_CODIGOS(TEMP_CODIGOS item)
        {
            return Mapper.Map<Temp_codigosDTO>(item);
        }
        public Temp_conceptosDTO mapTEMP_CONCEPTOS(TEMP_CONCEPTOS item)
        {
            return Mapper.Map<Temp_conceptosDTO>(item);
        }
        public Temp_cur_lisboaDTO mapTEMP_CUR_LISBOA(TEMP_CUR_LISBOA item)
        {
            return Mapper.Map<Temp_cur_lisboaDTO>(item);
        }
        public Temp_lista_distribucionDTO mapTEMP_LISTA_DISTRIBUCION(TEMP_LISTA_DISTRIBUCION item)
        {
            return Mapper.Map<Temp_lista_distribucionDTO>(item);
        }
        public Temp_pago_recibo_tarjetaDTO mapTEMP_PAGO_RECIBO_TARJETA(TEMP_PAGO_RECIBO_TARJETA item)
        {
            return Mapper.Map<Temp_pago_recibo_tarjetaDTO>(item);
        }
        public Temp_recibosDTO mapTEMP_RECIBOS(TEMP_RECIBOS item)
        {
            return Mapper.Map<Temp_recibosDTO>(item);
        }
        public Temp_recibos_gesportDTO mapTEMP_RECIBOS_GESPORT(TEMP_RECIBOS_GESPORT item)
        {
            return Mapper.Map<Temp_recibos_gesportDTO>(item);
        }
        public Temp_peltetec_usuariosDTO mapTEMP_PELTETEC_USUARIOS(TEMP_PELTETEC_USUARIOS item)
        {
            return Mapper.Map<Temp_peltetec_usuariosDTO>(item);
        }
        /// <summary>
        /// Maps TIPOSACCESOS to TiposaccesosDTO. Each Tipo-prefixed pair is a distinct type pair
        /// even where the names differ only by an s or an underscore, so the right method is the
        /// one whose parameter type matches.
        /// </summary>
        public TiposaccesosDTO mapTIPOSACCESOS(TIPOSACCESOS item)
        {
            return Mapper.Map<TiposaccesosDTO>(item);
        }
        public TiposcuotasDTO mapTIPOSCUOTAS(TIPOSCUOTAS item)
        {
            return Mapper.Map<TiposcuotasDTO>(item);
        }
        public Tipos_capturasDTO mapTIPOS_CAPTURAS(TIPOS_CAPTURAS item)
        {
            return Mapper.Map<Tipos_capturasDTO>(item);
        }
        public Tipos_cursosDTO mapTIPOS_CURSOS(TIPOS_CURSOS item)
        {
            return Mapper.Map<Tipos_cursosDTO>(item);
        }
        public Tipo_direccionesDTO mapTIPO_DIRECCIONES(TIPO_DIRECCIONES item)
        {
            return Mapper.Map<Tipo_direccionesDTO>(item);
        }
        public Tipo_documentosDTO mapTIPO_DOCUMENTOS(TIPO_DOCUMENTOS item)
        {
            return Mapper.Map<Tipo_documentosDTO>(item);
        }
        public Tipo_incidenciaDTO mapTIPO_INCIDENCIA(TIPO_INCIDENCIA item)
        {
            return Mapper.Map<Tipo_incidenciaDTO>(item);
        }
        public Titulares_cuentasDTO mapTITULARES_CUENTAS(TITULARES_CUENTAS item)
        {
            return Mapper.Map<Titulares_cuentasDTO>(item);
        }
        /// <summary>
        /// Maps TMP_ABONADOS to Tmp_abonadosDTO. This is a different pair from ABONADOS_TEMP and
        /// from ABONADOS, and none of the three shares any mapping configuration with the others.
        /// </summary>
        public Tmp_abonadosDTO mapTMP_ABONADOS(TMP_ABONADOS item)
        {
            return Mapper.Map<Tmp_abonadosDTO>(item);
        }
        public Tmp_lista_socios_comparativaDTO mapTMP_LISTA_SOCIOS_COMPARATIVA(TMP_LISTA_SOCIOS_COMPARATIVA item)
        {
            return Mapper.Map<Tmp_lista_socios_comparativaDTO>(item);
        }
        public Tmp_recibosDTO mapTMP_RECIBOS(TMP_RECIBOS item)
        {
            return Mapper.Map<Tmp_recibosDTO>(item);
        }
        public Tmp_recibos_detallesDTO mapTMP_RECIBOS_DETALLES(TMP_RECIBOS_DETALLES item)
        {
            return Mapper.Map<Tmp_recibos_detallesDTO>(item);
        }
        public Trabajadores_dias_efectivosDTO mapTRABAJADORES_DIAS_EFECTIVOS(TRABAJADORES_DIAS_EFECTIVOS item)
        {
            return Mapper.Map<Trabajadores_dias_efectivosDTO>(item);
        }
        public Trabajadores_precios_pactadosDTO mapTRABAJADORES_PRECIOS_PACTADOS(TRABAJADORES_PRECIOS_PACTADOS item)
        {
            return Mapper.Map<Trabajadores_precios_pactadosDTO>(item);
        }
        public TraspasocajasDTO mapTRASPASOCAJAS(TRASPASOCAJAS item)
        {
            return Mapper.Map<TraspasocajasDTO>(item);
        }
        public Ultimo_accesoDTO mapULTIMO_ACCESO(ULTIMO_ACCESO item)
        {
            return Mapper.Map<Ultimo_accesoDTO>(item);
        }
        /// <summary>
        /// Maps USOS to UsosDTO. USOS1 and USOS_LOG below are separate types with their own
        /// methods, and nothing links their maps to this one.
        /// </summary>
        public UsosDTO mapUSOS(USOS item)
        {
            return Mapper.Map<UsosDTO>(item);
        }
        public Usos1DTO mapUSOS1(USOS1 item)
        {
            return Mapper.Map<Usos1DTO>(item);
        }
        public Usos_logDTO mapUSOS_LOG(USOS_LOG item)
        {
            return Mapper.Map<Usos_logDTO>(item);
        }
        public Usuaariosgesport_usuarioslibraDTO mapUSUAARIOSGESPORT_USUARIOSLIBRA(USUAARIOSGESPORT_USUARIOSLIBRA item)
        {
            return Mapper.Map<Usuaariosgesport_usuarioslibraDTO>(item);
        }
        /// <summary>
        /// Maps USUARIOS to UsuariosDTO. Each Usuarios* method that follows takes its own entity
        /// type, so the compiler rejects a USUARIOS passed to one of them unless its type derives
        /// from that parameter's type.
        /// </summary>
        public UsuariosDTO mapUSUARIOS(USUARIOS item)
        {
            return Mapper.Map<UsuariosDTO>(item);
        }
        public UsuariosaccesosDTO mapUSUARIOSACCESOS(USUARIOSACCESOS item)
        {
            return Mapper.Map<UsuariosaccesosDTO>(item);
        }
        public UsuariosinstalacionesDTO mapUSUARIOSINSTALACIONES(USUARIOSINSTALACIONES item)
        {
            return Mapper.Map<UsuariosinstalacionesDTO>(item);
        }
        public UsuariosperfilesDTO mapUSUARIOSPERFILES(USUARIOSPERFILES item)
        {
            return Mapper.Map<UsuariosperfilesDTO>(item);
        }
        public Usuarios_rolesDTO mapUSUARIOS_ROLES(USUARIOS_ROLES item)
        {
            return Mapper.Map<Usuarios_rolesDTO>(item);
        }
        public Usuario_myvitaleDTO mapUSUARIO_MYVITALE(USUARIO_MYVITALE item)
        {
            return Mapper.Map<Usuario_myvitaleDTO>(item);
        }
        /// <summary>
        /// Maps VERSION to VersionDTO, with the same inferred-map behaviour as the other
        /// entity-to-DTO methods: names are matched without regard to case, and unmatched DTO
        /// members are left at their defaults.
        /// </summary>
        public VersionDTO mapVERSION(VERSION item)
        {
            return Mapper.Map<VersionDTO>(item);
        }
        public VipDTO mapVIP(VIP item)
        {
            return Mapper.Map<VipDTO>(item);
        }
        public Web_bloqueo_cursosDTO mapWEB_BLOQUEO_CURSOS(WEB_BLOQUEO_CURSOS item)
        {
            return Mapper.Map<Web_bloqueo_cursosDTO>(item);
        }
        public Web_emailsDTO mapWEB_EMAILS(WEB_EMAILS item)
        {
            return Mapper.Map<Web_emailsDTO>(item);
        }
        public Web_instalacion_centroDTO mapWEB_INSTALACION_CENTRO(WEB_INSTALACION_CENTRO item)
        {
            return Mapper.Map<Web_instalacion_centroDTO>(item);
        }
        public Web_pista_instalacionDTO mapWEB_PISTA_INSTALACION(WEB_PISTA_INSTALACION item)
        {
            return Mapper.Map<Web_pista_instalacionDTO>(item);
        }
        /// <summary>
        /// Maps WEB_RESERVA_PISTA to Web_reserva_pistaDTO. The Web_ pairs around it are declared in
        /// Initialize only as DTO to entity, so in this direction AutoMapper's name matching alone
        /// decides what is copied.
        /// </summary>
        public Web_reserva_pistaDTO mapWEB_RESERVA_PISTA(WEB_RESERVA_PISTA item)
        {
            return Mapper.Map<Web_reserva_pistaDTO>(item);
        }
        public Web_tipo_instalacion_centroDTO mapWEB_TIPO_INSTALACION_CENTRO(WEB_TIPO_INSTALACION_CENTRO item)
        {
            return Mapper.Map<Web_tipo_instalacion_centroDTO>(item);
        }
        public ComunicacionesDTO mapCOMUNICACIONES(COMUNICACIONES item)
        {
            return Mapper.Map<ComunicacionesDTO>(item);
        }
        /// <summary>
        /// The last entity-to-DTO method. Member names are matched without regard to case, so the
        /// mixed-case Contestaciones in the DTO name has no bearing on which members are paired.
        /// </summary>
        public Comunicaciones_ContestacionesDTO mapCOMUNICACIONES_CONTESTACIONES(COMUNICACIONES_CONTESTACIONES item)
        {
            return Mapper.Map<Comunicaciones_ContestacionesDTO>(item);
        }





        ////////////////////// Al reves
        public ABONADOS mapAbonadosDTO( AbonadosDTO item)
        {
            // DTO to entity, the direction Initialize declares for this pair, so the explicit
            // AbonadosDTO-to-ABONADOS map is used. The returned ABONADOS is a new object. Any
            // entity member with no same-named DTO member keeps its default, for example 0 for an
            // int, so the result matches a stored record only as far as the DTO carries its
            // members.
            return Mapper.Map<ABONADOS>(item);
        }
        /// <summary>
        /// Maps AbonadosfotosDTO to ABONADOSFOTOS on the registered map. The returned entity is
        /// built from scratch, so no ABONADOSFOTOS object that already exists elsewhere is reused
        /// or updated.
        /// </summary>
        public ABONADOSFOTOS mapAbonadosfotosDTO(AbonadosfotosDTO item)
        {
            return Mapper.Map<ABONADOSFOTOS>(item);
        }
        public ABONADOS_TEMP mapAbonados_tempDTO( Abonados_tempDTO item)
        {
            return Mapper.Map<ABONADOS_TEMP>(item);
        }
        public ACCESO_MINUSVALIDOS mapAcceso_minusvalidosDTO( Acceso_minusvalidosDTO item)
        {
            return Mapper.Map<ACCESO_MINUSVALIDOS >(item);
        }
        /// <summary>
        /// Uses the Acceso_simuladoDTO-to-ACCESO_SIMULADO registration. That registration has no
        /// ForMember rules, so every entity member is filled purely by name from the DTO.
        /// </summary>
        public ACCESO_SIMULADO mapAcceso_simuladoDTO(Acceso_simuladoDTO item)
        {
            return Mapper.Map<ACCESO_SIMULADO>(item);
        }
        public ACCESO_SIN_HUELLA mapAcceso_sin_huellaDTO( Acceso_sin_huellaDTO item)
        {
            return Mapper.Map<ACCESO_SIN_HUELLA>(item);
        }
        public ACTIVIDADES mapActividadesDTO(ActividadesDTO item)
        {
            return Mapper.Map<ACTIVIDADES>(item);
        }
        public AGRUPACION  mapAgrupacionDTO(AgrupacionDTO item)
        {
            return Mapper.Map<AGRUPACION >(item);
        }
        public AGRUPESTETICA mapAgrupesteticaDTO(AgrupesteticaDTO item)
        {
            return Mapper.Map<AGRUPESTETICA>(item);
        }
        /// <summary>
        /// Maps AlbaranescompraDTO to ALBARANESCOMPRA. Because this direction is a declared map,
        /// AutoMapper's configuration validation would report an entity member that nothing fills,
        /// but nothing in this file runs that validation.
        /// </summary>
        public ALBARANESCOMPRA mapAlbaranescompraDTO( AlbaranescompraDTO item)
        {
            return Mapper.Map<ALBARANESCOMPRA>(item);
        }
        public ALFRESCO_USUARIOS mapAlfresco_usuariosDTO(Alfresco_usuariosDTO item)
        {
            return Mapper.Map<ALFRESCO_USUARIOS>(item);
        }
        public ARQUEOSCAJAS mapArqueoscajasDTO( ArqueoscajasDTO item)
        {
            return Mapper.Map<ARQUEOSCAJAS>(item);
        }
        public ASISTENCIA_CURSOS mapAsistencia_cursosDTO( Asistencia_cursosDTO item)
        {
            return Mapper.Map<ASISTENCIA_CURSOS>(item);
        }
        public BAJAS_CURSILLISTAS mapBajas_cursillistasDTO(Bajas_cursillistasDTO item)
        {
            return Mapper.Map<BAJAS_CURSILLISTAS>(item);
        }
        public BAJAS_ENTRADAS mapBajas_entradasDTO( Bajas_entradasDTO item)
        {
            return Mapper.Map<BAJAS_ENTRADAS>(item);
        }
        public BANCOS mapBancosDTO(BancosDTO item)
        {
            return Mapper.Map<BANCOS>(item);
        }
        public BLOQUEOS mapBloqueosDTO(BloqueosDTO item)
        {
            return Mapper.Map<BLOQUEOS>(item);
        }
        public BLOQUEOTOALLAS mapBloqueotoallasDTO( BloqueotoallasDTO item)
        {
            return Mapper.Map<BLOQUEOTOALLAS>(item);
        }
        /// <summary>
        /// Maps CajasDTO to CAJAS. The forward method mapCAJAS and this one use different maps, one
        /// inferred and one declared, so a CAJAS sent through both keeps only the members that both
        /// maps carry.
        /// </summary>
        public CAJAS mapCajasDTO(CajasDTO item)
        {
            return Mapper.Map<CAJAS>(item);
        }
        public CAPTURA_DATOS_MIEMBROS mapCaptura_datos_miembrosDTO( Captura_datos_miembrosDTO item)
        {
            return Mapper.Map<CAPTURA_DATOS_MIEMBROS>(item);
        }
        public CAPTURA_DATOS_SUBIDOS mapCaptura_datos_subidosDTO( Captura_datos_subidosDTO item)
        {
            return Mapper.Map<CAPTURA_DATOS_SUBIDOS>(item);
        }
        public CAPTURA_DATOS_TITULAR mapCaptura_datos_titularDTO( Captura_datos_titularDTO item)
        {
            return Mapper.Map<CAPTURA_DATOS_TITULAR>(item);
        }
        public CAPTURA_FIRMAS_SUBIDOS mapCaptura_firmas_subidosDTO(Captura_firmas_subidosDTO item)
        {
            return Mapper.Map<CAPTURA_FIRMAS_SUBIDOS>(item);
        }
        public CARGARDEVUELTOS mapCargardevueltosDTO(CargardevueltosDTO item)
        {
            return Mapper.Map<CARGARDEVUELTOS>(item);
        }
        /// <summary>
        /// Maps CargosDTO to CARGOS on the declared map. A caller that needs to update an existing
        /// CARGOS, rather than receive a new one, has to call Mapper.Map with that destination
        /// object, which this class does not offer.
        /// </summary>
        public CARGOS mapCargosDTO(CargosDTO item)
        {
            return Mapper.Map<CARGOS>(item);
        }
        public CARNETS mapCarnetsDTO( CarnetsDTO item)
        {
            return Mapper.Map<CARNETS>(item);
        }
        public CAUSA_INCIDENCIA mapCausa_incidenciaDTO( Causa_incidenciaDTO item)
        {
            return Mapper.Map<CAUSA_INCIDENCIA>(item);
        }
        public CENTROSCOSTE mapCentroscosteDTO( CentroscosteDTO item)
        {
            return Mapper.Map<CENTROSCOSTE>(item);
        }
        public EVDEVIK_TITULAR mapEvdevik_titularDTO(Evdevik_titularDTO item)
        {
            return Mapper.Map<EVDEVIK_TITULAR>(item);
        }
        public CLASIFICACION_INCIDENCIA mapClasificacion_incidenciaDTO( Clasificacion_incidenciaDTO item)
        {
            return Mapper.Map<CLASIFICACION_INCIDENCIA>(item);
        }
        public CODESTETICA mapCodesteticaDTO( CodesteticaDTO item)
        {
            return Mapper.Map<CODESTETICA>(item);
        }
        public CODIGOS_FACTURACION mapCodigos_facturacionDTO( Codigos_facturacionDTO item)
        {
            return Mapper.Map<CODIGOS_FACTURACION>(item);
        }
        public CODIGOS_POSTALES mapCodigos_postalesDTO( Codigos_postalesDTO item)
        {
            return Mapper.Map<CODIGOS_POSTALES>(item);
        }
        public COD_MOTIVOS_BAJAS mapCod_motivos_bajasDTO( Cod_motivos_bajasDTO item)
        {
            return Mapper.Map<COD_MOTIVOS_BAJAS>(item);
        }
        public CONCELHOS_PT mapConcelhos_ptDTO( Concelhos_ptDTO item)
        {
            return Mapper.Map<CONCELHOS_PT>(item);
        }
        /// <summary>
        /// Maps ConceptosDTO to CONCEPTOS. This pair is the only one registered both ways, so this
        /// method and mapCONCEPTOS are exact opposites built from one CreateMap with ReverseMap.
        /// </summary>
        public CONCEPTOS mapConceptosDTO( ConceptosDTO item)
        {
            return Mapper.Map<CONCEPTOS>(item);
        }
        public CONCEPTOSCOMPRAS mapConceptoscomprasDTO( ConceptoscomprasDTO item)
        {
            return Mapper.Map<CONCEPTOSCOMPRAS>(item);
        }
        public CONCEPTOSLIBRA mapConceptoslibraDTO( ConceptoslibraDTO item)
        {
            return Mapper.Map<CONCEPTOSLIBRA>(item);
        }
        public CONCEPTOSRAPIDOS mapConceptosrapidosDTO( ConceptosrapidosDTO item)
        {
            return Mapper.Map<CONCEPTOSRAPIDOS>(item);
        }
        public CONCEPTOSRAPIDOSCOMPRA mapConceptosrapidoscompraDTO( ConceptosrapidoscompraDTO item)
        {
            return Mapper.Map<CONCEPTOSRAPIDOSCOMPRA>(item);
        }
        public CONCEPTOS_SIN_LIMITE mapConceptos_sin_limiteDTO( Conceptos_sin_limiteDTO item)
        {
            return Mapper.Map<CONCEPTOS_SIN_LIMITE>(item);
        }
        public CONTADORDINERO mapContadordineroDTO( ContadordineroDTO item)
        {
            return Mapper.Map<CONTADORDINERO>(item);
        }
        public CONTADORES_IMPRESION mapContadores_impresionDTO( Contadores_impresionDTO item)
        {
            return Mapper.Map<CONTADORES_IMPRESION>(item);
        }
        public CONVENIO_LIBRA_HORARIOS mapConvenio_libra_horariosDTO( Convenio_libra_horariosDTO item)
        {
            return Mapper.Map<CONVENIO_LIBRA_HORARIOS>(item);
        }
        public CTASBANCOINSTALACION mapCtasbancoinstalacionDTO( CtasbancoinstalacionDTO item)
        {
            return Mapper.Map<CTASBANCOINSTALACION>(item);
        }
        public CUENTASBANCARIAS mapCuentasbancariasDTO( CuentasbancariasDTO item)
        {
            return Mapper.Map<CUENTASBANCARIAS>(item);
        }
        /// <summary>
        /// Maps CuotasDTO to CUOTAS on the declared map. The parameter type limits this method to
        /// CuotasDTO at compile time.
        /// </summary>
        public CUOTAS mapCuotasDTO( CuotasDTO item)
        {
            return Mapper.Map<CUOTAS>(item);
        }
        public CUOTAS_EQUIVALENTES mapCuotas_equivalentesDTO( Cuotas_equivalentesDTO item)
        {
            return Mapper.Map<CUOTAS_EQUIVALENTES>(item);
        }
        public CURSOS mapCursosDTO( CursosDTO item)
        {
            return Mapper.Map<CURSOS>(item);
        }
        public CURSOS3T mapCursos3tDTO( Cursos3tDTO item)
        {
            return Mapper.Map<CURSOS3T>(item);
        }
        public CURSOS_2017_2018 mapCursos_2017_2018DTO( Cursos_2017_2018DTO item)
        {
            return Mapper.Map<CURSOS_2017_2018>(item);
        }
        public CURSOS_ABRIL mapCursos_abrilDTO( Cursos_abrilDTO item)
        {
            return Mapper.Map<CURSOS_ABRIL>(item);
        }
        public CURSOS_CIFRAS mapCursos_cifrasDTO( Cursos_cifrasDTO item)
        {
            return Mapper.Map<CURSOS_CIFRAS>(item);
        }
        public CURSOS_MAYO mapCursos_mayoDTO( Cursos_mayoDTO item)
        {
            return Mapper.Map<CURSOS_MAYO>(item);
        }
        public CURSOS_RENOVACION mapCursos_renovacionDTO( Cursos_renovacionDTO item)
        {
            return Mapper.Map<CURSOS_RENOVACION>(item);
        }
        /// <summary>
        /// Maps DepartamentosDTO to DEPARTAMENTOS. This declared map and the inferred map used by
        /// mapDEPARTAMENTOS are independent, so a member that maps on the way in need not map on
        /// the way out.
        /// </summary>
        public DEPARTAMENTOS mapDepartamentosDTO( DepartamentosDTO item)
        {
            return Mapper.Map<DEPARTAMENTOS>(item);
        }
        public DEPARTAMENTOS_EMPRESA mapDepartamentos_empresaDTO( Departamentos_empresaDTO item)
        {
            return Mapper.Map<DEPARTAMENTOS_EMPRESA>(item);
        }
        public DEPTOSLIBRA mapDeptoslibraDTO( DeptoslibraDTO item)
        {
            return Mapper.Map<DEPTOSLIBRA>(item);
        }
        public DEVOLUCIONESTPVPC mapDevolucionestpvpcDTO( DevolucionestpvpcDTO item)
        {
            return Mapper.Map<DEVOLUCIONESTPVPC>(item);
        }
        public EDADES mapEdadesDTO( EdadesDTO item)
        {
            return Mapper.Map<EDADES>(item);
        }
        public EMAILS_ANTIGUOS mapEmails_antiguosDTO( Emails_antiguosDTO item)
        {
            return Mapper.Map<EMAILS_ANTIGUOS>(item);
        }
        public EMPRESAS mapEmpresasDTO( EmpresasDTO item)
        {
            return Mapper.Map<EMPRESAS>(item);
        }
        /// <summary>
        /// Maps FpagoDTO to FPAGO. Map&lt;FPAGO&gt; constructs the entity itself, so FPAGO needs a
        /// constructor AutoMapper can call; item is only read.
        /// </summary>
        public FPAGO mapFpagoDTO( FpagoDTO item)
        {
            return Mapper.Map<FPAGO>(item);
        }
        public GASTOS mapGastosDTO( GastosDTO item)
        {
            return Mapper.Map<GASTOS>(item);
        }
        public GESTORUSOS mapGestorusosDTO( GestorusosDTO item)
        {
            return Mapper.Map<GESTORUSOS>(item);
        }
        public GRUPOUSOS mapGrupousosDTO( GrupousosDTO item)
        {
            return Mapper.Map<GRUPOUSOS>(item);
        }
        public HUECOS_CODIGOS mapHuecos_codigosDTO( Huecos_codigosDTO item)
        {
            return Mapper.Map<HUECOS_CODIGOS>(item);
        }
        public HUELLAS mapHuellasDTO( HuellasDTO item)
        {
            return Mapper.Map<HUELLAS>(item);
        }
        public IDIOMA_MENUS mapIdioma_menusDTO( Idioma_menusDTO item)
        {
            return Mapper.Map<IDIOMA_MENUS>(item);
        }
        public IDS_PROPUESTAS_TRABAJADORES mapIds_propuestas_trabajadoresDTO( Ids_propuestas_trabajadoresDTO item)
        {
            return Mapper.Map<IDS_PROPUESTAS_TRABAJADORES>(item);
        }
        public ID_SEGUNDAFASE mapId_segundafaseDTO( Id_segundafaseDTO item)
        {
            return Mapper.Map<ID_SEGUNDAFASE>(item);
        }
        public IMPRESORA_FIRMAS mapImpresora_firmasDTO( Impresora_firmasDTO item)
        {
            return Mapper.Map<IMPRESORA_FIRMAS>(item);
        }
        /// <summary>
        /// Maps InstalacionesDTO to INSTALACIONES. Suppose INSTALACIONES has a member whose type is
        /// another registered entity, and the DTO has a same-named member of the matching DTO type.
        /// That member is then converted through the other registration.
        /// </summary>
        public INSTALACIONES mapInstalacionesDTO( InstalacionesDTO item)
        {
            return Mapper.Map<INSTALACIONES>(item);
        }
        public INSTALACIONES_CENTROSTRABAJO mapInstalaciones_centrostrabajoDTO( Instalaciones_centrostrabajoDTO item)
        {
            return Mapper.Map<INSTALACIONES_CENTROSTRABAJO>(item);
        }
        public INSTALACIONES_DELEGACIONES mapInstalaciones_delegacionesDTO( Instalaciones_delegacionesDTO item)
        {
            return Mapper.Map<INSTALACIONES_DELEGACIONES>(item);
        }
        public INSTALACIONES_GRABACION mapInstalaciones_grabacionDTO( Instalaciones_grabacionDTO item)
        {
            return Mapper.Map<INSTALACIONES_GRABACION>(item);
        }
        public INSTALACIONES_IMAGENES mapInstalaciones_imagenesDTO( Instalaciones_imagenesDTO item)
        {
            return Mapper.Map<INSTALACIONES_IMAGENES>(item);
        }
        public INSTALACIONES_RECIBOS_24H mapInstalaciones_recibos_24hDTO( Instalaciones_recibos_24hDTO item)
        {
            return Mapper.Map<INSTALACIONES_RECIBOS_24H>(item);
        }
        public LAUXILIARES mapLauxiliaresDTO( LauxiliaresDTO item)
        {
            return Mapper.Map<LAUXILIARES>(item);
        }
        public LECTOR mapLectorDTO( LectorDTO item)
        {
            return Mapper.Map<LECTOR>(item);
        }
        public LESION_INCIDENCIA mapLesion_incidenciaDTO( Lesion_incidenciaDTO item)
        {
            return Mapper.Map<LESION_INCIDENCIA>(item);
        }
        public LISALTASBAJASMESES mapLisaltasbajasmesesDTO( LisaltasbajasmesesDTO item)
        {
            return Mapper.Map<LISALTASBAJASMESES>(item);
        }
        public LISALUMNOSCURSOS mapLisalumnoscursosDTO( LisalumnoscursosDTO item)
        {
            return Mapper.Map<LISALUMNOSCURSOS>(item);
        }
        public LISANALISISABONADOS mapLisanalisisabonadosDTO( LisanalisisabonadosDTO item)
        {
            return Mapper.Map<LISANALISISABONADOS>(item);
        }
        public LISANALISISDEVOLUCIONES mapLisanalisisdevolucionesDTO( LisanalisisdevolucionesDTO item)
        {
            return Mapper.Map<LISANALISISDEVOLUCIONES>(item);
        }
        /// <summary>
        /// Maps LisasistenciasDTO to LISASISTENCIAS, one of the Lis pairs. Each of these has its
        /// own declared map and its own method, and they share nothing but the static
        /// configuration.
        /// </summary>
        public LISASISTENCIAS mapLisasistenciasDTO( LisasistenciasDTO item)
        {
            return Mapper.Map<LISASISTENCIAS>(item);
        }
        public LISBAJAS mapLisbajasDTO( LisbajasDTO item)
        {
            return Mapper.Map<LISBAJAS>(item);
        }
        public LISBLOQUEOS mapLisbloqueosDTO( LisbloqueosDTO item)
        {
            return Mapper.Map<LISBLOQUEOS>(item);
        }
        public LISCURSOSERRORESCURSILLISTAS mapLiscursoserrorescursillistasDTO( LiscursoserrorescursillistasDTO item)
        {
            return Mapper.Map<LISCURSOSERRORESCURSILLISTAS>(item);
        }
        public LISDEVOLUCIONESMES mapLisdevolucionesmesDTO( LisdevolucionesmesDTO item)
        {
            return Mapper.Map<LISDEVOLUCIONESMES>(item);
        }
        public LISERRORRECIBOS mapLiserrorrecibosDTO( LiserrorrecibosDTO item)
        {
            return Mapper.Map<LISERRORRECIBOS>(item);
        }
        public LISGRUPOS mapLisgruposDTO( LisgruposDTO item)
        {
            return Mapper.Map<LISGRUPOS>(item);
        }
        public LISGRUPOSFAMILIAS mapLisgruposfamiliasDTO( LisgruposfamiliasDTO item)
        {
            return Mapper.Map<LISGRUPOSFAMILIAS>(item);
        }
        public LISMATERIAL mapLismaterialDTO( LismaterialDTO item)
        {
            return Mapper.Map<LISMATERIAL>(item);
        }
        public LISPROMO mapLispromoDTO( LispromoDTO item)
        {
            return Mapper.Map<LISPROMO>(item);
        }
        public LISRECTIFICADOS mapLisrectificadosDTO( LisrectificadosDTO item)
        {
            return Mapper.Map<LISRECTIFICADOS>(item);
        }
        public LISREGULARIZACION mapLisregularizacionDTO( LisregularizacionDTO item)
        {
            return Mapper.Map<LISREGULARIZACION>(item);
        }
        public LISREMESACURSOS mapLisremesacursosDTO( LisremesacursosDTO item)
        {
            return Mapper.Map<LISREMESACURSOS>(item);
        }
        public LISRESUMENCENTROS mapLisresumencentrosDTO( LisresumencentrosDTO item)
        {
            return Mapper.Map<LISRESUMENCENTROS>(item);
        }
        /// <summary>
        /// Maps LisresumendevolucionesDTO to LISRESUMENDEVOLUCIONES. A DTO value that cannot be
        /// converted into the entity member's type makes Mapper.Map throw
        /// AutoMapperMappingException, which passes straight through this method.
        /// </summary>
        public LISRESUMENDEVOLUCIONES mapLisresumendevolucionesDTO( LisresumendevolucionesDTO item)
        {
            return Mapper.Map<LISRESUMENDEVOLUCIONES>(item);
        }
        public LISRETIRADAS mapLisretiradasDTO( LisretiradasDTO item)
        {
            return Mapper.Map<LISRETIRADAS>(item);
        }
        public LISTADISTRIBUCION mapListadistribucionDTO( ListadistribucionDTO item)
        {
            return Mapper.Map<LISTADISTRIBUCION>(item);
        }
        public LISTADOSMARKETING mapListadosmarketingDTO( ListadosmarketingDTO item)
        {
            return Mapper.Map<LISTADOSMARKETING>(item);
        }
        public LISTAESPERA mapListaesperaDTO( ListaesperaDTO item)
        {
            return Mapper.Map<LISTAESPERA>(item);
        }
        public LISTA_INCIDENCIAS mapLista_incidenciasDTO( Lista_incidenciasDTO item)
        {
            return Mapper.Map<LISTA_INCIDENCIAS>(item);
        }
        public LIST_USOS mapList_usosDTO( List_usosDTO item)
        {
            return Mapper.Map<LIST_USOS>(item);
        }
        public LISUSOSACT mapLisusosactDTO( LisusosactDTO item)
        {
            return Mapper.Map<LISUSOSACT>(item);
        }
        public LISUSOSACTELIMINAR mapLisusosacteliminarDTO( LisusosacteliminarDTO item)
        {
            return Mapper.Map<LISUSOSACTELIMINAR>(item);
        }
        public LISUSUARIOSEDADSEXO mapLisusuariosedadsexoDTO( LisusuariosedadsexoDTO item)
        {
            return Mapper.Map<LISUSUARIOSEDADSEXO>(item);
        }
        public LOG_RECIBOS mapLog_recibosDTO( Log_recibosDTO item)
        {
            return Mapper.Map<LOG_RECIBOS>(item);
        }
        public LOG_WEBSERVICE mapLog_webserviceDTO( Log_webserviceDTO item)
        {
            return Mapper.Map<LOG_WEBSERVICE>(item);
        }
        /// <summary>
        /// Maps LopdDTO to LOPD on the declared map. Members that exist only on the DTO are dropped
        /// without notice, because AutoMapper checks destination members, not source ones.
        /// </summary>
        public LOPD mapLopdDTO( LopdDTO item)
        {
            return Mapper.Map<LOPD>(item);
        }
        public LUGAR_INCIDENCIA mapLugar_incidenciaDTO( Lugar_incidenciaDTO item)
        {
            return Mapper.Map<LUGAR_INCIDENCIA>(item);
        }
        public MAQUINAS_IMPRESION mapMaquinas_impresionDTO( Maquinas_impresionDTO item)
        {
            return Mapper.Map<MAQUINAS_IMPRESION>(item);
        }
        public MATERIAL mapMaterialDTO( MaterialDTO item)
        {
            return Mapper.Map<MATERIAL>(item);
        }
        public MATRICULAS2 mapMatriculas2DTO( Matriculas2DTO item)
        {
            return Mapper.Map<MATRICULAS2>(item);
        }
        public MAX_ULTRECIBO mapMax_ultreciboDTO( Max_ultreciboDTO item)
        {
            return Mapper.Map<MAX_ULTRECIBO>(item);
        }
        /// <summary>
        /// Maps MonitoresDTO to MONITORES. AutoMapper rebuilds nested objects from flattened names
        /// only on maps created with ReverseMap, and this pair was declared with CreateMap alone,
        /// so flattened DTO members do not build up a nested entity member.
        /// </summary>
        public MONITORES mapMonitoresDTO( MonitoresDTO item)
        {
            return Mapper.Map<MONITORES>(item);
        }
        public MOTIVOSBLOQUEOS mapMotivosbloqueosDTO( MotivosbloqueosDTO item)
        {
            return Mapper.Map<MOTIVOSBLOQUEOS>(item);
        }
        public MOTIVOSDEVOLUCIONES mapMotivosdevolucionesDTO( MotivosdevolucionesDTO item)
        {
            return Mapper.Map<MOTIVOSDEVOLUCIONES>(item);
        }
        public MOTIVOSDEVOLUCIONESSEPA mapMotivosdevolucionessepaDTO( MotivosdevolucionessepaDTO item)
        {
            return Mapper.Map<MOTIVOSDEVOLUCIONESSEPA>(item);
        }
        public MOTIVOSRECT mapMotivosrectDTO( MotivosrectDTO item)
        {
            return Mapper.Map<MOTIVOSRECT>(item);
        }
        public MOTIVOS_BAJAS mapMotivos_bajasDTO( Motivos_bajasDTO item)
        {
            return Mapper.Map<MOTIVOS_BAJAS>(item);
        }
        public MOTIVOS_BAJAS_ABONADOS mapMotivos_bajas_abonadosDTO( Motivos_bajas_abonadosDTO item)
        {
            return Mapper.Map<MOTIVOS_BAJAS_ABONADOS>(item);
        }
        public MOVTOSCAJA mapMovtoscajaDTO( MovtoscajaDTO item)
        {
            return Mapper.Map<MOVTOSCAJA>(item);
        }
        public MOVTOSCARGOS mapMovtoscargosDTO( MovtoscargosDTO item)
        {
            return Mapper.Map<MOVTOSCARGOS>(item);
        }
        public MOVTOSCOMPRAS mapMovtoscomprasDTO( MovtoscomprasDTO item)
        {
            return Mapper.Map<MOVTOSCOMPRAS>(item);
        }
        public MOVTOSCUOTAS1 mapMovtoscuotas1DTO( Movtoscuotas1DTO item)
        {
            return Mapper.Map<MOVTOSCUOTAS1>(item);
        }
        /// <summary>
        /// Maps MovtoscursosDTO to MOVTOSCURSOS on the declared map, the reverse of mapMOVTOSCURSOS
        /// in the first block. The returned entity is a new instance that is not tied to item.
        /// </summary>
        public MOVTOSCURSOS mapMovtoscursosDTO( MovtoscursosDTO item)
        {
            return Mapper.Map<MOVTOSCURSOS>(item);
        }

        public MOVTOSDATOS mapMovtosdatosDTO( MovtosdatosDTO item)
        {
            return Mapper.Map<MOVTOSDATOS>(item);
        }
        public MOVTOSMATRICULA mapMovtosmatriculaDTO( MovtosmatriculaDTO item)
        {
            return Mapper.Map<MOVTOSMATRICULA>(item);
        }
        public MOVTOSTPV mapMovtostpvDTO( MovtostpvDTO item)
        {
            return Mapper.Map<MOVTOSTPV>(item);
        }
        public MUNDOSMS mapMundosmsDTO( MundosmsDTO item)
        {
            return Mapper.Map<MUNDOSMS>(item);
        }
        public NIVELES mapNivelesDTO( NivelesDTO item)
        {
            return Mapper.Map<NIVELES>(item);
        }
        public NUMEROS_SERIE_IMP mapNumeros_serie_impDTO( Numeros_serie_impDTO item)
        {
            return Mapper.Map<NUMEROS_SERIE_IMP>(item);
        }
        /// <summary>
        /// Maps Pagos_webDTO to PAGOS_WEB on the declared map. Where member types differ but are
        /// compatible, such as int to long, AutoMapper's built-in conversions produce the entity's
        /// type.
        /// </summary>
        public PAGOS_WEB mapPagos_webDTO( Pagos_webDTO item)
        {
            return Mapper.Map<PAGOS_WEB>(item);
        }
        public PAISES mapPaisesDTO( PaisesDTO item)
        {
            return Mapper.Map<PAISES>(item);
        }
        public PERFILES mapPerfilesDTO( PerfilesDTO item)
        {
            return Mapper.Map<PERFILES>(item);
        }
        public PERFILESACCESOS mapPerfilesaccesosDTO( PerfilesaccesosDTO item)
        {
            return Mapper.Map<PERFILESACCESOS>(item);
        }
        public PETICIONCONCEPTOS mapPeticionconceptosDTO( PeticionconceptosDTO item)
        {
            return Mapper.Map<PETICIONCONCEPTOS>(item);
        }
        public PREINSCRIPCIONES_FAMILIARES mapPreinscripciones_familiaresDTO( Preinscripciones_familiaresDTO item)
        {
            return Mapper.Map<PREINSCRIPCIONES_FAMILIARES>(item);
        }
        public PREINSCRIPCIONES_WEB mapPreinscripciones_webDTO( Preinscripciones_webDTO item)
        {
            return Mapper.Map<PREINSCRIPCIONES_WEB>(item);
        }
        public PRESUPUESTOS_ABONADOS mapPresupuestos_abonadosDTO( Presupuestos_abonadosDTO item)
        {
            return Mapper.Map<PRESUPUESTOS_ABONADOS>(item);
        }
        public PROFESIONES mapProfesionesDTO( ProfesionesDTO item)
        {
            return Mapper.Map<PROFESIONES>(item);
        }
        /// <summary>
        /// Maps PromocionDTO to PROMOCION. Nothing runs after the mapping, so an entity member that
        /// needs a value the DTO lacks has to be set by the caller on the returned object.
        /// </summary>
        public PROMOCION mapPromocionDTO( PromocionDTO item)
        {
            return Mapper.Map<PROMOCION>(item);
        }
        public PROMOCIONES_ABONADOS mapPromociones_abonadosDTO( Promociones_abonadosDTO item)
        {
            return Mapper.Map<PROMOCIONES_ABONADOS>(item);
        }
        public PROMOCIONES_INSTALACIONES mapPromociones_instalacionesDTO( Promociones_instalacionesDTO item)
        {
            return Mapper.Map<PROMOCIONES_INSTALACIONES>(item);
        }
        public PROMOCION_ALTA_BAJA_CUOTAS mapPromocion_alta_baja_cuotasDTO(Promocion_alta_baja_cuotasDTO item)
        {
            return Mapper.Map<PROMOCION_ALTA_BAJA_CUOTAS>(item);
        }
        public PROMOCION_CONCEPTOS mapPromocion_conceptosDTO( Promocion_conceptosDTO item)
        {
            return Mapper.Map<PROMOCION_CONCEPTOS>(item);
        }
        public PROVEEDORES mapProveedoresDTO( ProveedoresDTO item)
        {
            return Mapper.Map<PROVEEDORES>(item);
        }
        public PROVINCIAS mapProvinciasDTO( ProvinciasDTO item)
        {
            return Mapper.Map<PROVINCIAS>(item);
        }
        public PT mapPtDTO( PtDTO item)
        {
            return Mapper.Map<PT>(item);
        }
        /// <summary>
        /// Maps RecibosDTO to RECIBOS on the declared map. The Recibos pairs that follow have their
        /// own types; a Recibos_detallesDTO, for example, goes through mapRecibos_detallesDTO and
        /// its own registration.
        /// </summary>
        public RECIBOS mapRecibosDTO( RecibosDTO item)
        {
            return Mapper.Map<RECIBOS>(item);
        }
        public RECIBOSDETALLESMAYO mapRecibosdetallesmayoDTO( RecibosdetallesmayoDTO item)
        {
            return Mapper.Map<RECIBOSDETALLESMAYO>(item);
        }
        public RECIBOSRECT mapRecibosrectDTO( RecibosrectDTO item)
        {
            return Mapper.Map<RECIBOSRECT>(item);
        }
        public RECIBOSREMESABLES mapRecibosremesablesDTO( RecibosremesablesDTO item)
        {
            return Mapper.Map<RECIBOSREMESABLES>(item);
        }
        public RECIBOS_DETALLES mapRecibos_detallesDTO( Recibos_detallesDTO item)
        {
            return Mapper.Map<RECIBOS_DETALLES>(item);
        }
        public RECIBOS_DETALLES_CURSOS mapRecibos_detalles_cursosDTO( Recibos_detalles_cursosDTO item)
        {
            return Mapper.Map<RECIBOS_DETALLES_CURSOS>(item);
        }
        public RECIBOS_GESPORT mapRecibos_gesportDTO( Recibos_gesportDTO item)
        {
            return Mapper.Map<RECIBOS_GESPORT>(item);
        }
        public REGISTROS mapRegistrosDTO( RegistrosDTO item)
        {
            return Mapper.Map<REGISTROS>(item);
        }
        /// <summary>
        /// Maps RegularizacionDTO to REGULARIZACION. Like every method in this block it adds no
        /// rules, and the registration in Initialize has none either, so name matching alone
        /// decides the result.
        /// </summary>
        public REGULARIZACION mapRegularizacionDTO( RegularizacionDTO item)
        {
            return Mapper.Map<REGULARIZACION>(item);
        }
        public REGULARIZACIONMATERIAL mapRegularizacionmaterialDTO( RegularizacionmaterialDTO item)
        {
            return Mapper.Map<REGULARIZACIONMATERIAL>(item);
        }
        public REMESACURSOS mapRemesacursosDTO( RemesacursosDTO item)
        {
            return Mapper.Map<REMESACURSOS>(item);
        }
        public RENOVACIONCURSOS mapRenovacioncursosDTO( RenovacioncursosDTO item)
        {
            return Mapper.Map<RENOVACIONCURSOS>(item);
        }
        public RESUMENBAJASPREVISTASPORIMPAGO mapResumenbajasprevistasporimpagoDTO(ResumenbajasprevistasporimpagoDTO item)
        {
            return Mapper.Map<RESUMENBAJASPREVISTASPORIMPAGO>(item);
        }
        public RESUMENBAJASPREVISTASRES mapResumenbajasprevistasresDTO( ResumenbajasprevistasresDTO item)
        {
            return Mapper.Map<RESUMENBAJASPREVISTASRES>(item);
        }
        public RESUMENCENTROS mapResumencentrosDTO( ResumencentrosDTO item)
        {
            return Mapper.Map<RESUMENCENTROS>(item);
        }
        public RESUMENFALTASCURSILLISTAS mapResumenfaltascursillistasDTO( ResumenfaltascursillistasDTO item)
        {
            return Mapper.Map<RESUMENFALTASCURSILLISTAS>(item);
        }
        public RETIRADASEFECTIVO mapRetiradasefectivoDTO( RetiradasefectivoDTO item)
        {
            return Mapper.Map<RETIRADASEFECTIVO>(item);
        }
        public REVISIONCUOTAS mapRevisioncuotasDTO( RevisioncuotasDTO item)
        {
            return Mapper.Map<REVISIONCUOTAS>(item);
        }
        /// <summary>
        /// Maps RobinsonsDTO to ROBINSONS. Because member matching ignores case, a DTO member and
        /// an entity member whose names differ only in case are paired.
        /// </summary>
        public ROBINSONS mapRobinsonsDTO( RobinsonsDTO item)
        {
            return Mapper.Map<ROBINSONS>(item);
        }
        public ROLES mapRolesDTO( RolesDTO item)
        {
            return Mapper.Map<ROLES>(item);
        }
        public SALDOSEMPRESAS mapSaldosempresasDTO( SaldosempresasDTO item)
        {
            return Mapper.Map<SALDOSEMPRESAS>(item);
        }
        public SMS mapSmsDTO( SmsDTO item)
        {
            return Mapper.Map<SMS>(item);
        }
        public STOCK_CODLIBRA mapStock_codlibraDTO( Stock_codlibraDTO item)
        {
            return Mapper.Map<STOCK_CODLIBRA>(item);
        }
        public SUCURSALES mapSucursalesDTO( SucursalesDTO item)
        {
            return Mapper.Map<SUCURSALES>(item);
        }
        public TAQUILLAS mapTaquillasDTO( TaquillasDTO item)
        {
            return Mapper.Map<TAQUILLAS>(item);
        }
        /// <summary>
        /// Maps TarjetasDTO to TARJETAS. The result is a new TARJETAS created by AutoMapper, and
        /// item keeps its values.
        /// </summary>
        public TARJETAS mapTarjetasDTO( TarjetasDTO item)
        {
            return Mapper.Map<TARJETAS>(item);
        }
          public TEMP_ABONADOS_020517 mapTemp_abonados_020517DTO( Temp_abonados_020517DTO item)
        {
            return Mapper.Map<TEMP_ABONADOS_020517>(item);
        }
        public TEMP_ACTUALIZAR mapTemp_actualizarDTO( Temp_actualizarDTO item)
        {
            return Mapper.Map<TEMP_ACTUALIZAR>(item);
        }
        public TEMP_ACTUALIZAR2 mapTemp_actualizar2DTO( Temp_actualizar2DTO item)
        {
            return Mapper.Map<TEMP_ACTUALIZAR2>(item);
        }
        public TEMP_ACT_RU_VARIABLE mapTemp_act_ru_variableDTO( Temp_act_ru_variableDTO item)
        {
            return Mapper.Map<TEMP_ACT_RU_VARIABLE>(item);
        }
        public TEMP_ALTASCURSOSPORCENTRO mapTemp_altascursosporcentroDTO( Temp_altascursosporcentroDTO item)
        {
            return Mapper.Map<TEMP_ALTASCURSOSPORCENTRO>(item);
        }
        public TEMP_CAPTURAS mapTemp_capturasDTO( Temp_capturasDTO item)
        {
            return Mapper.Map<TEMP_CAPTURAS>(item);
        }
        public TEMP_CAPTURA_FIRMAS_SUBIDOS mapTemp_captura_firmas_subidosDTO( Temp_captura_firmas_subidosDTO item)
        {
            return Mapper.Map<TEMP_CAPTURA_FIRMAS_SUBIDOS>(item);
        }
        public TEMP_CODIGOS mapTemp_codigosDTO( Temp_codigosDTO item)
        {
            return Mapper.Map<TEMP_CODIGOS>(item);
        }
        public TEMP_CONCEPTOS mapTemp_conceptosDTO( Temp_conceptosDTO item)
        {
            return Mapper.Map<TEMP_CONCEPTOS>(item);
        }
        public TEMP_CUR_LISBOA mapTemp_cur_lisboaDTO( Temp_cur_lisboaDTO item)
        {
            return Mapper.Map<TEMP_CUR_LISBOA>(item);
        }
        public TEMP_LISTA_DISTRIBUCION mapTemp_lista_distribucionDTO( Temp_lista_distribucionDTO item)
        {
            return Mapper.Map<TEMP_LISTA_DISTRIBUCION>(item);
        }
        public TEMP_PAGO_RECIBO_TARJETA mapTemp_pago_recibo_tarjetaDTO( Temp_pago_recibo_tarjetaDTO item)
        {
            return Mapper.Map<TEMP_PAGO_RECIBO_TARJETA>(item);
        }
        /// <summary>
        /// Maps Temp_recibosDTO to TEMP_RECIBOS. The Temp and Tmp pairs are separate registrations,
        /// so TEMP_RECIBOS and TMP_RECIBOS go through different methods and different maps.
        /// </summary>
        public TEMP_RECIBOS mapTemp_recibosDTO( Temp_recibosDTO item)
        {
            return Mapper.Map<TEMP_RECIBOS>(item);
        }
        public TEMP_RECIBOS_GESPORT mapTemp_recibos_gesportDTO( Temp_recibos_gesportDTO item)
        {
            return Mapper.Map<TEMP_RECIBOS_GESPORT>(item);
        }
        public TEMP_PELTETEC_USUARIOS mapTemp_peltetec_usuariosDTO( Temp_peltetec_usuariosDTO item)
        {
            return Mapper.Map<TEMP_PELTETEC_USUARIOS>(item);
        }
        public TIPOSACCESOS mapTiposaccesosDTO( TiposaccesosDTO item)
        {
            return Mapper.Map<TIPOSACCESOS>(item);
        }
        public TIPOSCUOTAS mapTiposcuotasDTO( TiposcuotasDTO item)
        {
            return Mapper.Map<TIPOSCUOTAS>(item);
        }
        public TIPOS_CAPTURAS mapTipos_capturasDTO( Tipos_capturasDTO item)
        {
            return Mapper.Map<TIPOS_CAPTURAS>(item);
        }
        public TIPOS_CURSOS mapTipos_cursosDTO( Tipos_cursosDTO item)
        {
            return Mapper.Map<TIPOS_CURSOS>(item);
        }
        public TIPO_DIRECCIONES mapTipo_direccionesDTO( Tipo_direccionesDTO item)
        {
            return Mapper.Map<TIPO_DIRECCIONES>(item);
        }
        public TIPO_DOCUMENTOS mapTipo_documentosDTO( Tipo_documentosDTO item)
        {
            return Mapper.Map<TIPO_DOCUMENTOS>(item);
        }
        public TIPO_INCIDENCIA mapTipo_incidenciaDTO( Tipo_incidenciaDTO item)
        {
            return Mapper.Map<TIPO_INCIDENCIA>(item);
        }
        /// <summary>
        /// Maps Titulares_cuentasDTO to TITULARES_CUENTAS on the declared map. Entity members
        /// without a DTO counterpart come back at their defaults, such as null for a string.
        /// </summary>
        public TITULARES_CUENTAS mapTitulares_cuentasDTO( Titulares_cuentasDTO item)
        {
            return Mapper.Map<TITULARES_CUENTAS>(item);
        }
        public TMP_ABONADOS mapTmp_abonadosDTO( Tmp_abonadosDTO item)
        {
            return Mapper.Map<TMP_ABONADOS>(item);
        }
        public TMP_LISTA_SOCIOS_COMPARATIVA mapTmp_lista_socios_comparativaDTO( Tmp_lista_socios_comparativaDTO item)
        {
            return Mapper.Map<TMP_LISTA_SOCIOS_COMPARATIVA>(item);
        }
        public TMP_RECIBOS mapTmp_recibosDTO( Tmp_recibosDTO item)
        {
            return Mapper.Map<TMP_RECIBOS>(item);
        }
        public TMP_RECIBOS_DETALLES mapTmp_recibos_detallesDTO( Tmp_recibos_detallesDTO item)
        {
            return Mapper.Map<TMP_RECIBOS_DETALLES>(item);
        }
        public TRABAJADORES_DIAS_EFECTIVOS mapTrabajadores_dias_efectivosDTO( Trabajadores_dias_efectivosDTO item)
        {
            return Mapper.Map<TRABAJADORES_DIAS_EFECTIVOS>(item);
        }
        public TRABAJADORES_PRECIOS_PACTADOS mapTrabajadores_precios_pactadosDTO( Trabajadores_precios_pactadosDTO item)
        {
            return Mapper.Map<TRABAJADORES_PRECIOS_PACTADOS>(item);
        }
        public TRASPASOCAJAS mapTraspasocajasDTO( TraspasocajasDTO item)
        {
            return Mapper.Map<TRASPASOCAJAS>(item);
        }
        public ULTIMO_ACCESO mapUltimo_accesoDTO( Ultimo_accesoDTO item)
        {
            return Mapper.Map<ULTIMO_ACCESO>(item);
        }
        public USOS mapUsosDTO( UsosDTO item)
        {
            return Mapper.Map<USOS>(item);
        }
        public USOS1 mapUsos1DTO( Usos1DTO item)
        {
            return Mapper.Map<USOS1>(item);
        }
        public USOS_LOG mapUsos_logDTO( Usos_logDTO item)
        {
            return Mapper.Map<USOS_LOG>(item);
        }
        public USUAARIOSGESPORT_USUARIOSLIBRA mapUsuaariosgesport_usuarioslibraDTO( Usuaariosgesport_usuarioslibraDTO item)
        {
            return Mapper.Map<USUAARIOSGESPORT_USUARIOSLIBRA>(item);
        }
        /// <summary>
        /// Maps UsuariosDTO to USUARIOS. The map is looked up by the pair of item's runtime type
        /// and USUARIOS, which for a plain UsuariosDTO is exactly the registration in Initialize.
        /// </summary>
        public USUARIOS mapUsuariosDTO( UsuariosDTO item)
        {
            return Mapper.Map<USUARIOS>(item);
        }
        public USUARIOSACCESOS mapUsuariosaccesosDTO( UsuariosaccesosDTO item)
        {
            return Mapper.Map<USUARIOSACCESOS>(item);
        }
        public USUARIOSINSTALACIONES mapUsuariosinstalacionesDTO( UsuariosinstalacionesDTO item)
        {
            return Mapper.Map<USUARIOSINSTALACIONES>(item);
        }
        public USUARIOSPERFILES mapUsuariosperfilesDTO( UsuariosperfilesDTO item)
        {
            return Mapper.Map<USUARIOSPERFILES>(item);
        }
        public USUARIOS_ROLES mapUsuarios_rolesDTO( Usuarios_rolesDTO item)
        {
            return Mapper.Map<USUARIOS_ROLES>(item);
        }
        public USUARIO_MYVITALE mapUsuario_myvitaleDTO( Usuario_myvitaleDTO item)
        {
            return Mapper.Map<USUARIO_MYVITALE>(item);
        }
        /// <summary>
        /// Maps VersionDTO to VERSION on the declared map. The same rules apply as for its
        /// neighbours: names are matched without regard to case, and unmatched entity members are
        /// left at their defaults.
        /// </summary>
        public VERSION mapVersionDTO( VersionDTO item)
        {
            return Mapper.Map<VERSION>(item);
        }
        public VIP mapVipDTO( VipDTO item)
        {
            return Mapper.Map<VIP>(item);
        }
        public WEB_BLOQUEO_CURSOS mapWeb_bloqueo_cursosDTO( Web_bloqueo_cursosDTO item)
        {
            return Mapper.Map<WEB_BLOQUEO_CURSOS>(item);
        }
        public WEB_EMAILS mapWeb_emailsDTO( Web_emailsDTO item)
        {
            return Mapper.Map<WEB_EMAILS>(item);
        }
        public WEB_INSTALACION_CENTRO mapWeb_instalacion_centroDTO( Web_instalacion_centroDTO item)
        {
            return Mapper.Map<WEB_INSTALACION_CENTRO>(item);
        }
        public WEB_PISTA_INSTALACION mapWeb_pista_instalacionDTO( Web_pista_instalacionDTO item)
        {
            return Mapper.Map<WEB_PISTA_INSTALACION>(item);
        }
        public WEB_RESERVA_PISTA mapWeb_reserva_pistaDTO( Web_reserva_pistaDTO item)
        {
            return Mapper.Map<WEB_RESERVA_PISTA>(item);
        }
        public WEB_TIPO_INSTALACION_CENTRO mapWeb_tipo_instalacion_centroDTO( Web_tipo_instalacion_centroDTO item)
        {
            return Mapper.Map<WEB_TIPO_INSTALACION_CENTRO>(item);
        }
        /// <summary>
        /// Maps ComunicacionesDTO to COMUNICACIONES on the declared map, the counterpart of
        /// mapCOMUNICACIONES in the first block.
        /// </summary>
        public COMUNICACIONES mapComunicacionesDTO( ComunicacionesDTO item)
        {
            return Mapper.Map<COMUNICACIONES>(item);
        }
        /// <summary>
        /// Maps Comunicaciones_ContestacionesDTO to COMUNICACIONES_CONTESTACIONES, using the last
        /// registration in Initialize.
        /// </summary>
        public COMUNICACIONES_CONTESTACIONES mapComunicaciones_ContestacionsDTO( Comunicaciones_ContestacionesDTO item)
        {
            return Mapper.Map<COMUNICACIONES_CONTESTACIONES>(item);
        }

        /// <summary>
        /// Initialize declares no map for this pair in either direction. Like the entity-to-DTO
        /// methods, this call therefore depends on a map AutoMapper builds on request, which
        /// ValidateInlineMaps leaves unvalidated.
        /// </summary>
        public SID_CONCEPTOS_EMPR_INST mapSID_CONCEPTOSDTO(SID_CONCEPTOS_EMPR_INSTDTO item)
        {
            return Mapper.Map<SID_CONCEPTOS_EMPR_INST>(item);
        }
    }
}
