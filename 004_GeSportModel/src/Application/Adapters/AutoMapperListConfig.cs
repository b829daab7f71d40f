/*
 * Converts lists of row objects into lists of DTOs. Each element is handed to the matching
 * single-item map method of the AutoMapperConfig instance given to the constructor. Every mapList
 * method follows one pattern: create an empty result list, walk the input in index order, append
 * whatever the _AM method returns, and return the new list. The _AM reference is the only shared
 * state, so the constructor has to receive a usable instance before any method is called with a
 * non-empty list. These methods only enumerate the input list. Each successful call returns a
 * newly created list with as many entries as the input.
 */
using System.Collections.Generic;
using GeSportModel.Application.Adapters;
using System.Data.SqlClient;
using GeSportModel.Application.SQLResults;
using GeSportModel.Application.SQLResults.AARelacionadosDTO;
using GeSportModel.Application.SQLResults.Lista;

namespace GeSportModel.Application.Adapters
{
    public class AutoMapperListConfig
    {
        /// <summary>
        /// Holds the single-item mapper used by every method below. It is assigned only in the
        /// constructor and never replaced afterwards, so all results from one instance come from
        /// the same AutoMapperConfig object.
        /// </summary>
        private AutoMapperConfig _AM;
        /// <summary>
        /// Receives the mapper that all list methods delegate to. No null check happens here. A
        /// null AM only shows up later, as a NullReferenceException on the first element of a
        /// non-empty list; empty inputs still return normally.
        /// </summary>
        public AutoMapperListConfig(AutoMapperConfig AM)
        {
            _AM = AM;
        }

        /// <summary>
        /// Calls _AM.mapABONADOS once per element, in list order. With three ABONADOS rows the loop
        /// runs three times, and the returned list holds three AbonadosDTO entries at indexes 0, 1
        /// and 2, matching the source positions.
        /// </summary>
        public List<AbonadosDTO> mapListABONADOS(List<ABONADOS> itemList)
        {
            // A fresh list is created on every call, so callers can add to, sort or clear the
            // result without affecting any other caller or an earlier result.
            List<AbonadosDTO> aux = new List<AbonadosDTO>();
            // A null itemList makes this foreach throw NullReferenceException before any mapping
            // happens; nothing here turns null into an empty result.
            foreach (ABONADOS item in itemList)
                aux.Add(_AM.mapABONADOS(item));
            // If _AM.mapABONADOS throws part way through, the exception leaves the method and the
            // partly filled aux is discarded. Callers never receive a half-mapped list.
            return aux;
        }
        /// <summary>
        /// An empty input skips the loop, so _AM.mapABONADOSFOTOS is never called and an empty
        /// AbonadosfotosDTO list is returned, not null.
        /// </summary>
        public List<AbonadosfotosDTO> mapListABONADOSFOTOS(List<ABONADOSFOTOS> itemList)
        {
            List<AbonadosfotosDTO> aux = new List<AbonadosfotosDTO>();
            foreach (ABONADOSFOTOS item in itemList)
                aux.Add(_AM.mapABONADOSFOTOS(item));
            return aux;
        }
        /// <summary>
        /// Duplicate references are mapped separately. If the same ABONADOS_TEMP object appears
        /// twice, _AM.mapABONADOS_TEMP runs twice and two entries are appended, whatever the mapper
        /// returns on each call.
        /// </summary>
        public List<Abonados_tempDTO> mapListABONADOS_TEMP(List<ABONADOS_TEMP> itemList)
        {
            List<Abonados_tempDTO> aux = new List<Abonados_tempDTO>();
            foreach (ABONADOS_TEMP item in itemList)
                aux.Add(_AM.mapABONADOS_TEMP(item));
            return aux;
        }
        /// <summary>
        /// A null element goes straight to _AM.mapACCESO_MINUSVALIDOS, and what happens then
        /// depends on that method. Whatever it returns, null included, is appended, because
        /// List&lt;T&gt; accepts null entries.
        /// </summary>
        public List<Acceso_minusvalidosDTO> mapListACCESO_MINUSVALIDOS(List<ACCESO_MINUSVALIDOS> itemList)
        {
            List<Acceso_minusvalidosDTO> aux = new List<Acceso_minusvalidosDTO>();
            foreach (ACCESO_MINUSVALIDOS item in itemList)
                aux.Add(_AM.mapACCESO_MINUSVALIDOS(item));
            return aux;
        }
        /// <summary>
        /// The input list must not change while this loop runs. Adding or removing ACCESO_SIMULADO
        /// items during enumeration makes the List&lt;T&gt; enumerator throw
        /// InvalidOperationException on its next step.
        /// </summary>
        public List<Acceso_simuladoDTO> mapListACCESO_SIMULADO(List<ACCESO_SIMULADO> itemList)
        {
            List<Acceso_simuladoDTO> aux = new List<Acceso_simuladoDTO>();
            foreach (ACCESO_SIMULADO item in itemList)
                aux.Add(_AM.mapACCESO_SIMULADO(item));
            return aux;
        }
        /// <summary>
        /// Output length equals input length. Five ACCESO_SIN_HUELLA rows give exactly five
        /// Acceso_sin_huellaDTO entries, because each iteration performs one Add and nothing is
        /// filtered out.
        /// </summary>
        public List<Acceso_sin_huellaDTO> mapListACCESO_SIN_HUELLA(List<ACCESO_SIN_HUELLA> itemList)
        {
            List<Acceso_sin_huellaDTO> aux = new List<Acceso_sin_huellaDTO>();
            foreach (ACCESO_SIN_HUELLA item in itemList)
                aux.Add(_AM.mapACCESO_SIN_HUELLA(item));
            return aux;
        }
        /// <summary>
        /// Depends on _AM having been set by the constructor. If it is null, the first element
        /// throws NullReferenceException, yet an empty ACTIVIDADES list still returns normally
        /// because _AM is never dereferenced.
        /// </summary>
        public List<ActividadesDTO> mapListACTIVIDADES(List<ACTIVIDADES> itemList)
        {
            List<ActividadesDTO> aux = new List<ActividadesDTO>();
            foreach (ACTIVIDADES item in itemList)
                aux.Add(_AM.mapACTIVIDADES(item));
            return aux;
        }
        /// <summary>
        /// The result follows itemList index order. A caller that sorted its AGRUPACION rows
        /// beforehand receives the DTOs in that same order and does not need to sort again.
        /// </summary>
        public List<AgrupacionDTO> mapListAGRUPACION(List<AGRUPACION> itemList)
        {
            List<AgrupacionDTO> aux = new List<AgrupacionDTO>();
            foreach (AGRUPACION item in itemList)
                aux.Add(_AM.mapAGRUPACION(item));
            return aux;
        }
        /// <summary>
        /// aux starts with no preset capacity. With ten AGRUPESTETICA rows, List&lt;T&gt; grows its
        /// backing array as items are added (to 4, then 8, then 16 slots); callers do not see this.
        /// </summary>
        public List<AgrupesteticaDTO> mapListAGRUPESTETICA(List<AGRUPESTETICA> itemList)
        {
            List<AgrupesteticaDTO> aux = new List<AgrupesteticaDTO>();
            foreach (AGRUPESTETICA item in itemList)
                aux.Add(_AM.mapAGRUPESTETICA(item));
            return aux;
        }
        /// <summary>
        /// Each ALBARANESCOMPRA is converted on its own. Apart from the growing aux list, the loop
        /// carries nothing from one iteration to the next.
        /// </summary>
        public List<AlbaranescompraDTO> mapListALBARANESCOMPRA(List<ALBARANESCOMPRA> itemList)
        {
            List<AlbaranescompraDTO> aux = new List<AlbaranescompraDTO>();
            foreach (ALBARANESCOMPRA item in itemList)
                aux.Add(_AM.mapALBARANESCOMPRA(item));
            return aux;
        }
        /// <summary>
        /// The parameter is a List, not an IEnumerable, so callers holding arrays or query results
        /// must build a List first. The method only enumerates it; it never indexes or modifies it.
        /// </summary>
        public List<Alfresco_usuariosDTO> mapListALFRESCO_USUARIOS(List<ALFRESCO_USUARIOS> itemList)
        {
            List<Alfresco_usuariosDTO> aux = new List<Alfresco_usuariosDTO>();
            foreach (ALFRESCO_USUARIOS item in itemList)
                aux.Add(_AM.mapALFRESCO_USUARIOS(item));
            return aux;
        }
        /// <summary>
        /// Trace for two ARQUEOSCAJAS rows: the element at index 0 is mapped and appended, then the
        /// element at index 1, and a two-entry list is returned.
        /// </summary>
        public List<ArqueoscajasDTO> mapListARQUEOSCAJAS(List<ARQUEOSCAJAS> itemList)
        {
            List<ArqueoscajasDTO> aux = new List<ArqueoscajasDTO>();
            foreach (ARQUEOSCAJAS item in itemList)
                aux.Add(_AM.mapARQUEOSCAJAS(item));
            return aux;
        }
        /// <summary>
        /// The returned list is independent of itemList. Clearing itemList after the call leaves
        /// the Asistencia_cursosDTO list intact.
        /// </summary>
        public List<Asistencia_cursosDTO> mapListASISTENCIA_CURSOS(List<ASISTENCIA_CURSOS> itemList)
        {
            List<Asistencia_cursosDTO> aux = new List<Asistencia_cursosDTO>();
            foreach (ASISTENCIA_CURSOS item in itemList)
                aux.Add(_AM.mapASISTENCIA_CURSOS(item));
            return aux;
        }
        /// <summary>
        /// The mapper runs inside Add's argument, so each DTO exists before it is appended. An
        /// exception from _AM.mapBAJAS_CURSILLISTAS never leaves a placeholder entry in aux.
        /// </summary>
        public List<Bajas_cursillistasDTO> mapListBAJAS_CURSILLISTAS(List<BAJAS_CURSILLISTAS> itemList)
        {
            List<Bajas_cursillistasDTO> aux = new List<Bajas_cursillistasDTO>();
            foreach (BAJAS_CURSILLISTAS item in itemList)
                aux.Add(_AM.mapBAJAS_CURSILLISTAS(item));
            return aux;
        }
        /// <summary>
        /// All per-element conversion happens in _AM.mapBAJAS_ENTRADAS. This method only fixes the
        /// order and collects the results.
        /// </summary>
        public List<Bajas_entradasDTO> mapListBAJAS_ENTRADAS(List<BAJAS_ENTRADAS> itemList)
        {
            List<Bajas_entradasDTO> aux = new List<Bajas_entradasDTO>();
            foreach (BAJAS_ENTRADAS item in itemList)
                aux.Add(_AM.mapBAJAS_ENTRADAS(item));
            return aux;
        }
        /// <summary>
        /// With a non-null input this never returns null. It returns the aux list created at its
        /// start, even when itemList holds zero BANCOS rows.
        /// </summary>
        public List<BancosDTO> mapListBANCOS(List<BANCOS> itemList)
        {
            List<BancosDTO> aux = new List<BancosDTO>();
            foreach (BANCOS item in itemList)
                aux.Add(_AM.mapBANCOS(item));
            return aux;
        }
        /// <summary>
        /// Every call re-runs the mapper for every element. Mapping the same BLOQUEOS list twice
        /// yields two separate result lists and two calls to _AM.mapBLOQUEOS per row.
        /// </summary>
        public List<BloqueosDTO> mapListBLOQUEOS(List<BLOQUEOS> itemList)
        {
            List<BloqueosDTO> aux = new List<BloqueosDTO>();
            foreach (BLOQUEOS item in itemList)
                aux.Add(_AM.mapBLOQUEOS(item));
            return aux;
        }
        /// <summary>
        /// Cost grows linearly with the input. n BLOQUEOTOALLAS rows mean n mapper calls and n
        /// appends; 100 rows give 100 calls.
        /// </summary>
        public List<BloqueotoallasDTO> mapListBLOQUEOTOALLAS(List<BLOQUEOTOALLAS> itemList)
        {
            List<BloqueotoallasDTO> aux = new List<BloqueotoallasDTO>();
            foreach (BLOQUEOTOALLAS item in itemList)
                aux.Add(_AM.mapBLOQUEOTOALLAS(item));
            return aux;
        }
        /// <summary>
        /// aux is a local variable, so two calls running at the same time never write into the same
        /// result list. Any shared state lies only in the _AM instance.
        /// </summary>
        public List<CajasDTO> mapListCAJAS(List<CAJAS> itemList)
        {
            List<CajasDTO> aux = new List<CajasDTO>();
            foreach (CAJAS item in itemList)
                aux.Add(_AM.mapCAJAS(item));
            return aux;
        }
        /// <summary>
        /// Example: an input of [A, B] yields [m(A), m(B)], where m is
        /// _AM.mapCAPTURA_DATOS_MIEMBROS. No element is skipped or merged.
        /// </summary>
        public List<Captura_datos_miembrosDTO> mapListCAPTURA_DATOS_MIEMBROS(List<CAPTURA_DATOS_MIEMBROS> itemList)
        {
            List<Captura_datos_miembrosDTO> aux = new List<Captura_datos_miembrosDTO>();
            foreach (CAPTURA_DATOS_MIEMBROS item in itemList)
                aux.Add(_AM.mapCAPTURA_DATOS_MIEMBROS(item));
            return aux;
        }
        /// <summary>
        /// If the mapper throws on the fourth of six CAPTURA_DATOS_SUBIDOS rows, the call ends
        /// after three successful mapper calls. Those three DTOs are lost with aux, and the last
        /// two rows are never mapped.
        /// </summary>
        public List<Captura_datos_subidosDTO> mapListCAPTURA_DATOS_SUBIDOS(List<CAPTURA_DATOS_SUBIDOS> itemList)
        {
            List<Captura_datos_subidosDTO> aux = new List<Captura_datos_subidosDTO>();
            foreach (CAPTURA_DATOS_SUBIDOS item in itemList)
                aux.Add(_AM.mapCAPTURA_DATOS_SUBIDOS(item));
            return aux;
        }
        /// <summary>
        /// For this to compile, _AM.mapCAPTURA_DATOS_TITULAR must accept one CAPTURA_DATOS_TITULAR
        /// and return something assignable to Captura_datos_titularDTO.
        /// </summary>
        public List<Captura_datos_titularDTO> mapListCAPTURA_DATOS_TITULAR(List<CAPTURA_DATOS_TITULAR> itemList)
        {
            List<Captura_datos_titularDTO> aux = new List<Captura_datos_titularDTO>();
            foreach (CAPTURA_DATOS_TITULAR item in itemList)
                aux.Add(_AM.mapCAPTURA_DATOS_TITULAR(item));
            return aux;
        }
        /// <summary>
        /// The signature fixes the element types. Only CAPTURA_FIRMAS_SUBIDOS lists are accepted,
        /// so the compiler rejects a list of the TEMP_ variant, which
        /// mapListTEMP_CAPTURA_FIRMAS_SUBIDOS handles instead.
        /// </summary>
        public List<Captura_firmas_subidosDTO> mapListCAPTURA_FIRMAS_SUBIDOS(List<CAPTURA_FIRMAS_SUBIDOS> itemList)
        {
            List<Captura_firmas_subidosDTO> aux = new List<Captura_firmas_subidosDTO>();
            foreach (CAPTURA_FIRMAS_SUBIDOS item in itemList)
                aux.Add(_AM.mapCAPTURA_FIRMAS_SUBIDOS(item));
            return aux;
        }
        /// <summary>
        /// The loop body is a single statement without braces. A second statement added under this
        /// foreach needs braces, or only the first one would run per element.
        /// </summary>
        public List<CargardevueltosDTO> mapListCARGARDEVUELTOS(List<CARGARDEVUELTOS> itemList)
        {
            List<CargardevueltosDTO> aux = new List<CargardevueltosDTO>();
            foreach (CARGARDEVUELTOS item in itemList)
                aux.Add(_AM.mapCARGARDEVUELTOS(item));
            return aux;
        }
        /// <summary>
        /// Mapping is eager: every CARGOS row is converted before the method returns. Mapper
        /// exceptions therefore surface here, not later when the caller enumerates the result, as
        /// they would with a deferred Select.
        /// </summary>
        public List<CargosDTO> mapListCARGOS(List<CARGOS> itemList)
        {
            List<CargosDTO> aux = new List<CargosDTO>();
            foreach (CARGOS item in itemList)
                aux.Add(_AM.mapCARGOS(item));
            return aux;
        }
        /// <summary>
        /// One CARNETS row gives a one-entry list; zero rows give an empty list rather than null.
        /// </summary>
        public List<CarnetsDTO> mapListCARNETS(List<CARNETS> itemList)
        {
            List<CarnetsDTO> aux = new List<CarnetsDTO>();
            foreach (CARNETS item in itemList)
                aux.Add(_AM.mapCARNETS(item));
            return aux;
        }
        /// <summary>
        /// The method keeps no reference to itemList after it returns, so the source list stays
        /// entirely with the caller.
        /// </summary>
        public List<Causa_incidenciaDTO> mapListCAUSA_INCIDENCIA(List<CAUSA_INCIDENCIA> itemList)
        {
            List<Causa_incidenciaDTO> aux = new List<Causa_incidenciaDTO>();
            foreach (CAUSA_INCIDENCIA item in itemList)
                aux.Add(_AM.mapCAUSA_INCIDENCIA(item));
            return aux;
        }
        /// <summary>
        /// Calls _AM.mapCENTROSCOSTE as many times as itemList.Count when enumeration starts; the
        /// list cannot grow mid-loop without the enumerator throwing.
        /// </summary>
        public List<CentroscosteDTO> mapListCENTROSCOSTE(List<CENTROSCOSTE> itemList)
        {
            List<CentroscosteDTO> aux = new List<CentroscosteDTO>();
            foreach (CENTROSCOSTE item in itemList)
                aux.Add(_AM.mapCENTROSCOSTE(item));
            return aux;
        }
        /// <summary>
        /// Four EVDEVIK_TITULAR rows lead to four calls to _AM.mapEVDEVIK_TITULAR and a returned
        /// list with Count 4.
        /// </summary>
        public List<Evdevik_titularDTO> mapListEVDEVIK_TITULAR(List<EVDEVIK_TITULAR> itemList)
        {
            List<Evdevik_titularDTO> aux = new List<Evdevik_titularDTO>();
            foreach (EVDEVIK_TITULAR item in itemList)
                aux.Add(_AM.mapEVDEVIK_TITULAR(item));
            return aux;
        }
        /// <summary>
        /// The parameter is the concrete List&lt;CLASIFICACION_INCIDENCIA&gt;. List&lt;T&gt; is
        /// invariant, so a list declared with any other element type does not convert implicitly.
        /// </summary>
        public List<Clasificacion_incidenciaDTO> mapListCLASIFICACION_INCIDENCIA(List<CLASIFICACION_INCIDENCIA> itemList)
        {
            List<Clasificacion_incidenciaDTO> aux = new List<Clasificacion_incidenciaDTO>();
            foreach (CLASIFICACION_INCIDENCIA item in itemList)
                aux.Add(_AM.mapCLASIFICACION_INCIDENCIA(item));
            return aux;
        }
        /// <summary>
        /// Result elements are whatever _AM.mapCODESTETICA returns. If that method hands back the
        /// same instance for several inputs, that instance appears at several positions.
        /// </summary>
        public List<CodesteticaDTO> mapListCODESTETICA(List<CODESTETICA> itemList)
        {
            List<CodesteticaDTO> aux = new List<CodesteticaDTO>();
            foreach (CODESTETICA item in itemList)
                aux.Add(_AM.mapCODESTETICA(item));
            return aux;
        }
        /// <summary>
        /// Nothing here removes duplicates. Two CODIGOS_FACTURACION rows with identical contents
        /// still produce two Codigos_facturacionDTO entries.
        /// </summary>
        public List<Codigos_facturacionDTO> mapListCODIGOS_FACTURACION(List<CODIGOS_FACTURACION> itemList)
        {
            List<Codigos_facturacionDTO> aux = new List<Codigos_facturacionDTO>();
            foreach (CODIGOS_FACTURACION item in itemList)
                aux.Add(_AM.mapCODIGOS_FACTURACION(item));
            return aux;
        }
        /// <summary>
        /// Processes the whole input in one pass without batching. 10 000 CODIGOS_POSTALES rows
        /// build a 10 000-entry list that lives until the caller releases it.
        /// </summary>
        public List<Codigos_postalesDTO> mapListCODIGOS_POSTALES(List<CODIGOS_POSTALES> itemList)
        {
            List<Codigos_postalesDTO> aux = new List<Codigos_postalesDTO>();
            foreach (CODIGOS_POSTALES item in itemList)
                aux.Add(_AM.mapCODIGOS_POSTALES(item));
            return aux;
        }
        /// <summary>
        /// Kept apart from mapListMOTIVOS_BAJAS: this method accepts COD_MOTIVOS_BAJAS and calls
        /// _AM.mapCOD_MOTIVOS_BAJAS, so the two cannot be swapped without changing the element
        /// type.
        /// </summary>
        public List<Cod_motivos_bajasDTO> mapListCOD_MOTIVOS_BAJAS(List<COD_MOTIVOS_BAJAS> itemList)
        {
            List<Cod_motivos_bajasDTO> aux = new List<Cod_motivos_bajasDTO>();
            foreach (COD_MOTIVOS_BAJAS item in itemList)
                aux.Add(_AM.mapCOD_MOTIVOS_BAJAS(item));
            return aux;
        }
        /// <summary>
        /// Positions are kept. When the call completes, result[i] was built from itemList[i] for
        /// every i.
        /// </summary>
        public List<Concelhos_ptDTO> mapListCONCELHOS_PT(List<CONCELHOS_PT> itemList)
        {
            List<Concelhos_ptDTO> aux = new List<Concelhos_ptDTO>();
            foreach (CONCELHOS_PT item in itemList)
                aux.Add(_AM.mapCONCELHOS_PT(item));
            return aux;
        }
        /// <summary>
        /// Nothing here inspects the element, so any validation or defaulting for CONCEPTOS has to
        /// happen inside _AM.mapCONCEPTOS.
        /// </summary>
        public List<ConceptosDTO> mapListCONCEPTOS(List<CONCEPTOS> itemList)
        {
            List<ConceptosDTO> aux = new List<ConceptosDTO>();
            foreach (CONCEPTOS item in itemList)
                aux.Add(_AM.mapCONCEPTOS(item));
            return aux;
        }
        /// <summary>
        /// Here the input elements are already ConceptosMatriculas2DTO, so the source and result
        /// lists share one element type. Each element still goes through
        /// _AM.mapCONCEPTOSMATRICULAS2, and the return value, not the original object, is stored.
        /// </summary>
        public List<ConceptosMatriculas2DTO> mapListCONCEPTOSMATRICULAS2(List<ConceptosMatriculas2DTO> itemList)
        {
            List<ConceptosMatriculas2DTO> aux = new List<ConceptosMatriculas2DTO>();
            foreach (ConceptosMatriculas2DTO item in itemList)
            {
                // The braces around this single Add let more statements be added per element
                // without changing the loop's structure.
                aux.Add(_AM.mapCONCEPTOSMATRICULAS2(item));
            }
            return aux;
        }
        /// <summary>
        /// Two CONCEPTOSCOMPRAS rows in give two ConceptoscomprasDTO entries out, in the same
        /// order.
        /// </summary>
        public List<ConceptoscomprasDTO> mapListCONCEPTOSCOMPRAS(List<CONCEPTOSCOMPRAS> itemList)
        {
            List<ConceptoscomprasDTO> aux = new List<ConceptoscomprasDTO>();
            foreach (CONCEPTOSCOMPRAS item in itemList)
                aux.Add(_AM.mapCONCEPTOSCOMPRAS(item));
            return aux;
        }
        /// <summary>
        /// Null elements are not filtered out. A list [row, null] leads to two mapper calls, the
        /// second with null.
        /// </summary>
        public List<ConceptoslibraDTO> mapListCONCEPTOSLIBRA(List<CONCEPTOSLIBRA> itemList)
        {
            List<ConceptoslibraDTO> aux = new List<ConceptoslibraDTO>();
            foreach (CONCEPTOSLIBRA item in itemList)
                aux.Add(_AM.mapCONCEPTOSLIBRA(item));
            return aux;
        }
        /// <summary>
        /// The result is a concrete List, so callers may Add, Remove or Sort it; none of those
        /// changes reach itemList.
        /// </summary>
        public List<ConceptosrapidosDTO> mapListCONCEPTOSRAPIDOS(List<CONCEPTOSRAPIDOS> itemList)
        {
            List<ConceptosrapidosDTO> aux = new List<ConceptosrapidosDTO>();
            foreach (CONCEPTOSRAPIDOS item in itemList)
                aux.Add(_AM.mapCONCEPTOSRAPIDOS(item));
            return aux;
        }
        /// <summary>
        /// A separate method from mapListCONCEPTOSRAPIDOS because the element and mapper types
        /// differ; each CONCEPTOSRAPIDOSCOMPRA goes only to _AM.mapCONCEPTOSRAPIDOSCOMPRA.
        /// </summary>
        public List<ConceptosrapidoscompraDTO> mapListCONCEPTOSRAPIDOSCOMPRA(List<CONCEPTOSRAPIDOSCOMPRA> itemList)
        {
            List<ConceptosrapidoscompraDTO> aux = new List<ConceptosrapidoscompraDTO>();
            foreach (CONCEPTOSRAPIDOSCOMPRA item in itemList)
                aux.Add(_AM.mapCONCEPTOSRAPIDOSCOMPRA(item));
            return aux;
        }
        /// <summary>
        /// Returns after exactly one pass. For 0, 1 or n input rows the mapper runs 0, 1 or n
        /// times.
        /// </summary>
        public List<Conceptos_sin_limiteDTO> mapListCONCEPTOS_SIN_LIMITE(List<CONCEPTOS_SIN_LIMITE> itemList)
        {
            List<Conceptos_sin_limiteDTO> aux = new List<Conceptos_sin_limiteDTO>();
            foreach (CONCEPTOS_SIN_LIMITE item in itemList)
                aux.Add(_AM.mapCONCEPTOS_SIN_LIMITE(item));
            return aux;
        }
        /// <summary>
        /// Each call creates a new list, so two results built from the same input compare unequal
        /// with ==.
        /// </summary>
        public List<ContadordineroDTO> mapListCONTADORDINERO(List<CONTADORDINERO> itemList)
        {
            List<ContadordineroDTO> aux = new List<ContadordineroDTO>();
            foreach (CONTADORDINERO item in itemList)
                aux.Add(_AM.mapCONTADORDINERO(item));
            return aux;
        }
        /// <summary>
        /// No exception is caught here. A failure in _AM.mapCONTADORES_IMPRESION reaches the caller
        /// with its original stack trace.
        /// </summary>
        public List<Contadores_impresionDTO> mapListCONTADORES_IMPRESION(List<CONTADORES_IMPRESION> itemList)
        {
            List<Contadores_impresionDTO> aux = new List<Contadores_impresionDTO>();
            foreach (CONTADORES_IMPRESION item in itemList)
                aux.Add(_AM.mapCONTADORES_IMPRESION(item));
            return aux;
        }
        /// <summary>
        /// The input is only read through foreach, so its Count and Capacity are the same after the
        /// call.
        /// </summary>
        public List<Convenio_libra_horariosDTO> mapListCONVENIO_LIBRA_HORARIOS(List<CONVENIO_LIBRA_HORARIOS> itemList)
        {
            List<Convenio_libra_horariosDTO> aux = new List<Convenio_libra_horariosDTO>();
            foreach (CONVENIO_LIBRA_HORARIOS item in itemList)
                aux.Add(_AM.mapCONVENIO_LIBRA_HORARIOS(item));
            return aux;
        }
        /// <summary>
        /// Each element is mapped synchronously on the calling thread. Nothing runs in parallel, so
        /// the result order is the same on every run with the same input.
        /// </summary>
        public List<CtasbancoinstalacionDTO> mapListCTASBANCOINSTALACION(List<CTASBANCOINSTALACION> itemList)
        {
            List<CtasbancoinstalacionDTO> aux = new List<CtasbancoinstalacionDTO>();
            foreach (CTASBANCOINSTALACION item in itemList)
                aux.Add(_AM.mapCTASBANCOINSTALACION(item));
            return aux;
        }
        /// <summary>
        /// Trace: itemList = [x0, x1, x2]. aux grows from [] to [d0], then [d0, d1], then [d0, d1,
        /// d2], where di = _AM.mapCUENTASBANCARIAS(xi); that final list is returned.
        /// </summary>
        public List<CuentasbancariasDTO> mapListCUENTASBANCARIAS(List<CUENTASBANCARIAS> itemList)
        {
            List<CuentasbancariasDTO> aux = new List<CuentasbancariasDTO>();
            foreach (CUENTASBANCARIAS item in itemList)
                aux.Add(_AM.mapCUENTASBANCARIAS(item));
            return aux;
        }
        /// <summary>
        /// Separate from mapListCUOTAS_EQUIVALENTES and mapListTIPOSCUOTAS. Each of these accepts
        /// only its own row type and calls its own single-item method.
        /// </summary>
        public List<CuotasDTO> mapListCUOTAS(List<CUOTAS> itemList)
        {
            List<CuotasDTO> aux = new List<CuotasDTO>();
            foreach (CUOTAS item in itemList)
                aux.Add(_AM.mapCUOTAS(item));
            return aux;
        }
        /// <summary>
        /// For an empty list no Cuotas_equivalentesDTO is created, and the caller gets a list with
        /// Count 0.
        /// </summary>
        public List<Cuotas_equivalentesDTO> mapListCUOTAS_EQUIVALENTES(List<CUOTAS_EQUIVALENTES> itemList)
        {
            List<Cuotas_equivalentesDTO> aux = new List<Cuotas_equivalentesDTO>();
            foreach (CUOTAS_EQUIVALENTES item in itemList)
                aux.Add(_AM.mapCUOTAS_EQUIVALENTES(item));
            return aux;
        }
        /// <summary>
        /// One of several CURSOS-prefixed list methods that differ only in element and mapper
        /// types. A change to this loop pattern has to be repeated in each of them to keep their
        /// behaviour the same.
        /// </summary>
        public List<CursosDTO> mapListCURSOS(List<CURSOS> itemList)
        {
            List<CursosDTO> aux = new List<CursosDTO>();
            foreach (CURSOS item in itemList)
                aux.Add(_AM.mapCURSOS(item));
            return aux;
        }
        /// <summary>
        /// Mirrors mapListCURSOS but accepts only CURSOS3T rows and dispatches to _AM.mapCURSOS3T.
        /// </summary>
        public List<Cursos3tDTO> mapListCURSOS3T(List<CURSOS3T> itemList)
        {
            List<Cursos3tDTO> aux = new List<Cursos3tDTO>();
            foreach (CURSOS3T item in itemList)
                aux.Add(_AM.mapCURSOS3T(item));
            return aux;
        }
        /// <summary>
        /// The signature fixes the element type, so rows of a sibling CURSOS type cannot be passed
        /// here.
        /// </summary>
        public List<Cursos_2017_2018DTO> mapListCURSOS_2017_2018(List<CURSOS_2017_2018> itemList)
        {
            List<Cursos_2017_2018DTO> aux = new List<Cursos_2017_2018DTO>();
            foreach (CURSOS_2017_2018 item in itemList)
                aux.Add(_AM.mapCURSOS_2017_2018(item));
            return aux;
        }
        /// <summary>
        /// Each CURSOS_ABRIL row produces exactly one Cursos_abrilDTO; an input of 12 gives 12.
        /// </summary>
        public List<Cursos_abrilDTO> mapListCURSOS_ABRIL(List<CURSOS_ABRIL> itemList)
        {
            List<Cursos_abrilDTO> aux = new List<Cursos_abrilDTO>();
            foreach (CURSOS_ABRIL item in itemList)
                aux.Add(_AM.mapCURSOS_ABRIL(item));
            return aux;
        }
        /// <summary>
        /// An exception from _AM.mapCURSOS_CIFRAS on the first element ends the call before any
        /// entry reaches a caller.
        /// </summary>
        public List<Cursos_cifrasDTO> mapListCURSOS_CIFRAS(List<CURSOS_CIFRAS> itemList)
        {
            List<Cursos_cifrasDTO> aux = new List<Cursos_cifrasDTO>();
            foreach (CURSOS_CIFRAS item in itemList)
                aux.Add(_AM.mapCURSOS_CIFRAS(item));
            return aux;
        }
        /// <summary>
        /// The result order matches the CURSOS_MAYO input order element for element.
        /// </summary>
        public List<Cursos_mayoDTO> mapListCURSOS_MAYO(List<CURSOS_MAYO> itemList)
        {
            List<Cursos_mayoDTO> aux = new List<Cursos_mayoDTO>();
            foreach (CURSOS_MAYO item in itemList)
                aux.Add(_AM.mapCURSOS_MAYO(item));
            return aux;
        }
        /// <summary>
        /// Like the other list methods, this one does not check for a null itemList; callers must
        /// pass an existing list, even an empty one.
        /// </summary>
        public List<Cursos_renovacionDTO> mapListCURSOS_RENOVACION(List<CURSOS_RENOVACION> itemList)
        {
            List<Cursos_renovacionDTO> aux = new List<Cursos_renovacionDTO>();
            foreach (CURSOS_RENOVACION item in itemList)
                aux.Add(_AM.mapCURSOS_RENOVACION(item));
            return aux;
        }
        /// <summary>
        /// Sends each DEPARTAMENTOS row to _AM.mapDEPARTAMENTOS and collects the returns. Three
        /// rows give a three-entry list.
        /// </summary>
        public List<DepartamentosDTO> mapListDEPARTAMENTOS(List<DEPARTAMENTOS> itemList)
        {
            List<DepartamentosDTO> aux = new List<DepartamentosDTO>();
            foreach (DEPARTAMENTOS item in itemList)
                aux.Add(_AM.mapDEPARTAMENTOS(item));
            return aux;
        }
        /// <summary>
        /// Distinct from mapListDEPARTAMENTOS by element type, so the compiler picks the right one
        /// from the argument's declared type.
        /// </summary>
        public List<Departamentos_empresaDTO> mapListDEPARTAMENTOS_EMPRESA(List<DEPARTAMENTOS_EMPRESA> itemList)
        {
            List<Departamentos_empresaDTO> aux = new List<Departamentos_empresaDTO>();
            foreach (DEPARTAMENTOS_EMPRESA item in itemList)
                aux.Add(_AM.mapDEPARTAMENTOS_EMPRESA(item));
            return aux;
        }
        /// <summary>
        /// A DEPTOSLIBRA row that appears twice produces two entries; the mapper is not memoised
        /// here.
        /// </summary>
        public List<DeptoslibraDTO> mapListDEPTOSLIBRA(List<DEPTOSLIBRA> itemList)
        {
            List<DeptoslibraDTO> aux = new List<DeptoslibraDTO>();
            foreach (DEPTOSLIBRA item in itemList)
                aux.Add(_AM.mapDEPTOSLIBRA(item));
            return aux;
        }
        /// <summary>
        /// The list returned is built entirely inside this call, so changing it afterwards does not
        /// affect a later call with the same input.
        /// </summary>
        public List<DevolucionestpvpcDTO> mapListDEVOLUCIONESTPVPC(List<DEVOLUCIONESTPVPC> itemList)
        {
            List<DevolucionestpvpcDTO> aux = new List<DevolucionestpvpcDTO>();
            foreach (DEVOLUCIONESTPVPC item in itemList)
                aux.Add(_AM.mapDEVOLUCIONESTPVPC(item));
            return aux;
        }
        /// <summary>
        /// The result count matches the input: seven EDADES rows give seven EdadesDTO entries.
        /// </summary>
        public List<EdadesDTO> mapListEDADES(List<EDADES> itemList)
        {
            List<EdadesDTO> aux = new List<EdadesDTO>();
            foreach (EDADES item in itemList)
                aux.Add(_AM.mapEDADES(item));
            return aux;
        }
        /// <summary>
        /// If the EMAILS_ANTIGUOS list is empty, the mapper is skipped completely and the result is
        /// empty.
        /// </summary>
        public List<Emails_antiguosDTO> mapListEMAILS_ANTIGUOS(List<EMAILS_ANTIGUOS> itemList)
        {
            List<Emails_antiguosDTO> aux = new List<Emails_antiguosDTO>();
            foreach (EMAILS_ANTIGUOS item in itemList)
                aux.Add(_AM.mapEMAILS_ANTIGUOS(item));
            return aux;
        }
        /// <summary>
        /// All EMPRESAS elements are visited, from index 0 to Count - 1, with one mapper call each.
        /// </summary>
        public List<EmpresasDTO> mapListEMPRESAS(List<EMPRESAS> itemList)
        {
            List<EmpresasDTO> aux = new List<EmpresasDTO>();
            foreach (EMPRESAS item in itemList)
                aux.Add(_AM.mapEMPRESAS(item));
            return aux;
        }
        /// <summary>
        /// Null FPAGO entries reach _AM.mapFPAGO unchanged; that method decides their outcome.
        /// </summary>
        public List<FpagoDTO> mapListFPAGO(List<FPAGO> itemList)
        {
            List<FpagoDTO> aux = new List<FpagoDTO>();
            foreach (FPAGO item in itemList)
                aux.Add(_AM.mapFPAGO(item));
            return aux;
        }
        /// <summary>
        /// A mapper exception part way through a GASTOS list discards every DTO built so far in
        /// this call.
        /// </summary>
        public List<GastosDTO> mapListGASTOS(List<GASTOS> itemList)
        {
            List<GastosDTO> aux = new List<GastosDTO>();
            foreach (GASTOS item in itemList)
                aux.Add(_AM.mapGASTOS(item));
            return aux;
        }
        /// <summary>
        /// Ownership of the returned list passes to the caller; this class keeps no copy of it.
        /// </summary>
        public List<GestorusosDTO> mapListGESTORUSOS(List<GESTORUSOS> itemList)
        {
            List<GestorusosDTO> aux = new List<GestorusosDTO>();
            foreach (GESTORUSOS item in itemList)
                aux.Add(_AM.mapGESTORUSOS(item));
            return aux;
        }
        /// <summary>
        /// Differs from mapListGESTORUSOS only in element type and in the single-item method it
        /// calls.
        /// </summary>
        public List<GrupousosDTO> mapListGRUPOUSOS(List<GRUPOUSOS> itemList)
        {
            List<GrupousosDTO> aux = new List<GrupousosDTO>();
            foreach (GRUPOUSOS item in itemList)
                aux.Add(_AM.mapGRUPOUSOS(item));
            return aux;
        }
        /// <summary>
        /// The loop is linear: 50 HUECOS_CODIGOS rows mean 50 mapper calls and 50 appends.
        /// </summary>
        public List<Huecos_codigosDTO> mapListHUECOS_CODIGOS(List<HUECOS_CODIGOS> itemList)
        {
            List<Huecos_codigosDTO> aux = new List<Huecos_codigosDTO>();
            foreach (HUECOS_CODIGOS item in itemList)
                aux.Add(_AM.mapHUECOS_CODIGOS(item));
            return aux;
        }
        /// <summary>
        /// Each HUELLAS row is mapped once, in order. The result list has exactly as many entries
        /// as the input.
        /// </summary>
        public List<HuellasDTO> mapListHUELLAS(List<HUELLAS> itemList)
        {
            List<HuellasDTO> aux = new List<HuellasDTO>();
            foreach (HUELLAS item in itemList)
                aux.Add(_AM.mapHUELLAS(item));
            return aux;
        }
        /// <summary>
        /// The IDIOMA_MENUS input is never written to, so the caller may reuse it after the call.
        /// </summary>
        public List<Idioma_menusDTO> mapListIDIOMA_MENUS(List<IDIOMA_MENUS> itemList)
        {
            List<Idioma_menusDTO> aux = new List<Idioma_menusDTO>();
            foreach (IDIOMA_MENUS item in itemList)
                aux.Add(_AM.mapIDIOMA_MENUS(item));
            return aux;
        }
        /// <summary>
        /// Any element type other than IDS_PROPUESTAS_TRABAJADORES is rejected at compile time
        /// because of the typed signature.
        /// </summary>
        public List<Ids_propuestas_trabajadoresDTO> mapListIDS_PROPUESTAS_TRABAJADORES(List<IDS_PROPUESTAS_TRABAJADORES> itemList)
        {
            List<Ids_propuestas_trabajadoresDTO> aux = new List<Ids_propuestas_trabajadoresDTO>();
            foreach (IDS_PROPUESTAS_TRABAJADORES item in itemList)
                aux.Add(_AM.mapIDS_PROPUESTAS_TRABAJADORES(item));
            return aux;
        }
        /// <summary>
        /// An empty ID_SEGUNDAFASE list returns an empty Id_segundafaseDTO list without touching
        /// _AM.
        /// </summary>
        public List<Id_segundafaseDTO> mapListID_SEGUNDAFASE(List<ID_SEGUNDAFASE> itemList)
        {
            List<Id_segundafaseDTO> aux = new List<Id_segundafaseDTO>();
            foreach (ID_SEGUNDAFASE item in itemList)
                aux.Add(_AM.mapID_SEGUNDAFASE(item));
            return aux;
        }
        /// <summary>
        /// A null IMPRESORA_FIRMAS list throws NullReferenceException at the foreach, before any
        /// mapping.
        /// </summary>
        public List<Impresora_firmasDTO> mapListIMPRESORA_FIRMAS(List<IMPRESORA_FIRMAS> itemList)
        {
            List<Impresora_firmasDTO> aux = new List<Impresora_firmasDTO>();
            foreach (IMPRESORA_FIRMAS item in itemList)
                aux.Add(_AM.mapIMPRESORA_FIRMAS(item));
            return aux;
        }
        /// <summary>
        /// One of several INSTALACIONES list methods. Each has its own element type and its own _AM
        /// method, so a change made to one does not reach the others.
        /// </summary>
        public List<InstalacionesDTO> mapListINSTALACIONES(List<INSTALACIONES> itemList)
        {
            List<InstalacionesDTO> aux = new List<InstalacionesDTO>();
            foreach (INSTALACIONES item in itemList)
                aux.Add(_AM.mapINSTALACIONES(item));
            return aux;
        }
        /// <summary>
        /// Index i of the result corresponds to index i of the INSTALACIONES_CENTROSTRABAJO input
        /// once the call completes.
        /// </summary>
        public List<Instalaciones_centrostrabajoDTO> mapListINSTALACIONES_CENTROSTRABAJO(List<INSTALACIONES_CENTROSTRABAJO> itemList)
        {
            List<Instalaciones_centrostrabajoDTO> aux = new List<Instalaciones_centrostrabajoDTO>();
            foreach (INSTALACIONES_CENTROSTRABAJO item in itemList)
                aux.Add(_AM.mapINSTALACIONES_CENTROSTRABAJO(item));
            return aux;
        }
        /// <summary>
        /// Two identical INSTALACIONES_DELEGACIONES rows still yield two separate result entries.
        /// </summary>
        public List<Instalaciones_delegacionesDTO> mapListINSTALACIONES_DELEGACIONES(List<INSTALACIONES_DELEGACIONES> itemList)
        {
            List<Instalaciones_delegacionesDTO> aux = new List<Instalaciones_delegacionesDTO>();
            foreach (INSTALACIONES_DELEGACIONES item in itemList)
                aux.Add(_AM.mapINSTALACIONES_DELEGACIONES(item));
            return aux;
        }
        /// <summary>
        /// The mapper is called exactly once per INSTALACIONES_GRABACION element; for four rows
        /// that is four calls.
        /// </summary>
        public List<Instalaciones_grabacionDTO> mapListINSTALACIONES_GRABACION(List<INSTALACIONES_GRABACION> itemList)
        {
            List<Instalaciones_grabacionDTO> aux = new List<Instalaciones_grabacionDTO>();
            foreach (INSTALACIONES_GRABACION item in itemList)
                aux.Add(_AM.mapINSTALACIONES_GRABACION(item));
            return aux;
        }
        /// <summary>
        /// If _AM.mapINSTALACIONES_IMAGENES returns null for an element, that null is stored at the
        /// matching index.
        /// </summary>
        public List<Instalaciones_imagenesDTO> mapListINSTALACIONES_IMAGENES(List<INSTALACIONES_IMAGENES> itemList)
        {
            List<Instalaciones_imagenesDTO> aux = new List<Instalaciones_imagenesDTO>();
            foreach (INSTALACIONES_IMAGENES item in itemList)
                aux.Add(_AM.mapINSTALACIONES_IMAGENES(item));
            return aux;
        }
        /// <summary>
        /// Accepts only INSTALACIONES_RECIBOS_24H rows; the result is typed as
        /// List&lt;Instalaciones_recibos_24hDTO&gt;.
        /// </summary>
        public List<Instalaciones_recibos_24hDTO> mapListINSTALACIONES_RECIBOS_24H(List<INSTALACIONES_RECIBOS_24H> itemList)
        {
            List<Instalaciones_recibos_24hDTO> aux = new List<Instalaciones_recibos_24hDTO>();
            foreach (INSTALACIONES_RECIBOS_24H item in itemList)
                aux.Add(_AM.mapINSTALACIONES_RECIBOS_24H(item));
            return aux;
        }
        /// <summary>
        /// The loop adds nothing of its own to each LAUXILIARES element; all per-element logic sits
        /// in _AM.mapLAUXILIARES.
        /// </summary>
        public List<LauxiliaresDTO> mapListLAUXILIARES(List<LAUXILIARES> itemList)
        {
            List<LauxiliaresDTO> aux = new List<LauxiliaresDTO>();
            foreach (LAUXILIARES item in itemList)
                aux.Add(_AM.mapLAUXILIARES(item));
            return aux;
        }
        /// <summary>
        /// An input of one LECTOR row returns a single-entry list.
        /// </summary>
        public List<LectorDTO> mapListLECTOR(List<LECTOR> itemList)
        {
            List<LectorDTO> aux = new List<LectorDTO>();
            foreach (LECTOR item in itemList)
                aux.Add(_AM.mapLECTOR(item));
            return aux;
        }
        /// <summary>
        /// Changing LESION_INCIDENCIA items inside the mapper does not disturb the enumeration,
        /// since only the list structure is guarded by the enumerator.
        /// </summary>
        public List<Lesion_incidenciaDTO> mapListLESION_INCIDENCIA(List<LESION_INCIDENCIA> itemList)
        {
            List<Lesion_incidenciaDTO> aux = new List<Lesion_incidenciaDTO>();
            foreach (LESION_INCIDENCIA item in itemList)
                aux.Add(_AM.mapLESION_INCIDENCIA(item));
            return aux;
        }
        /// <summary>
        /// First of the LIS-prefixed methods, which handle their row types with the same
        /// per-element pattern.
        /// </summary>
        public List<LisaltasbajasmesesDTO> mapListLISALTASBAJASMESES(List<LISALTASBAJASMESES> itemList)
        {
            List<LisaltasbajasmesesDTO> aux = new List<LisaltasbajasmesesDTO>();
            foreach (LISALTASBAJASMESES item in itemList)
                aux.Add(_AM.mapLISALTASBAJASMESES(item));
            return aux;
        }
        /// <summary>
        /// Order is preserved: the first LISALUMNOSCURSOS row becomes result[0].
        /// </summary>
        public List<LisalumnoscursosDTO> mapListLISALUMNOSCURSOS(List<LISALUMNOSCURSOS> itemList)
        {
            List<LisalumnoscursosDTO> aux = new List<LisalumnoscursosDTO>();
            foreach (LISALUMNOSCURSOS item in itemList)
                aux.Add(_AM.mapLISALUMNOSCURSOS(item));
            return aux;
        }
        /// <summary>
        /// Zero LISANALISISABONADOS rows give zero results; n rows give n.
        /// </summary>
        public List<LisanalisisabonadosDTO> mapListLISANALISISABONADOS(List<LISANALISISABONADOS> itemList)
        {
            List<LisanalisisabonadosDTO> aux = new List<LisanalisisabonadosDTO>();
            foreach (LISANALISISABONADOS item in itemList)
                aux.Add(_AM.mapLISANALISISABONADOS(item));
            return aux;
        }
        /// <summary>
        /// Exceptions from _AM.mapLISANALISISDEVOLUCIONES propagate unchanged, with no partial
        /// result.
        /// </summary>
        public List<LisanalisisdevolucionesDTO> mapListLISANALISISDEVOLUCIONES(List<LISANALISISDEVOLUCIONES> itemList)
        {
            List<LisanalisisdevolucionesDTO> aux = new List<LisanalisisdevolucionesDTO>();
            foreach (LISANALISISDEVOLUCIONES item in itemList)
                aux.Add(_AM.mapLISANALISISDEVOLUCIONES(item));
            return aux;
        }
        /// <summary>
        /// Builds a new list per call; calling twice with the same LISASISTENCIAS input returns two
        /// distinct lists.
        /// </summary>
        public List<LisasistenciasDTO> mapListLISASISTENCIAS(List<LISASISTENCIAS> itemList)
        {
            List<LisasistenciasDTO> aux = new List<LisasistenciasDTO>();
            foreach (LISASISTENCIAS item in itemList)
                aux.Add(_AM.mapLISASISTENCIAS(item));
            return aux;
        }
        /// <summary>
        /// Each LISBAJAS element is passed by reference to the mapper; whether the DTO shares data
        /// with it depends on that method.
        /// </summary>
        public List<LisbajasDTO> mapListLISBAJAS(List<LISBAJAS> itemList)
        {
            List<LisbajasDTO> aux = new List<LisbajasDTO>();
            foreach (LISBAJAS item in itemList)
                aux.Add(_AM.mapLISBAJAS(item));
            return aux;
        }
        /// <summary>
        /// Separate from mapListBLOQUEOS, because LISBLOQUEOS is a different element type with its
        /// own mapper.
        /// </summary>
        public List<LisbloqueosDTO> mapListLISBLOQUEOS(List<LISBLOQUEOS> itemList)
        {
            List<LisbloqueosDTO> aux = new List<LisbloqueosDTO>();
            foreach (LISBLOQUEOS item in itemList)
                aux.Add(_AM.mapLISBLOQUEOS(item));
            return aux;
        }
        /// <summary>
        /// With 3 LISCURSOSERRORESCURSILLISTAS rows the returned list has Count 3.
        /// </summary>
        public List<LiscursoserrorescursillistasDTO> mapListLISCURSOSERRORESCURSILLISTAS(List<LISCURSOSERRORESCURSILLISTAS> itemList)
        {
            List<LiscursoserrorescursillistasDTO> aux = new List<LiscursoserrorescursillistasDTO>();
            foreach (LISCURSOSERRORESCURSILLISTAS item in itemList)
                aux.Add(_AM.mapLISCURSOSERRORESCURSILLISTAS(item));
            return aux;
        }
        /// <summary>
        /// Adding to or removing from itemList while this loop runs makes enumeration throw
        /// InvalidOperationException.
        /// </summary>
        public List<LisdevolucionesmesDTO> mapListLISDEVOLUCIONESMES(List<LISDEVOLUCIONESMES> itemList)
        {
            List<LisdevolucionesmesDTO> aux = new List<LisdevolucionesmesDTO>();
            foreach (LISDEVOLUCIONESMES item in itemList)
                aux.Add(_AM.mapLISDEVOLUCIONESMES(item));
            return aux;
        }
        /// <summary>
        /// The loop does not stop early; every LISERRORRECIBOS row is mapped unless an exception
        /// ends the call.
        /// </summary>
        public List<LiserrorrecibosDTO> mapListLISERRORRECIBOS(List<LISERRORRECIBOS> itemList)
        {
            List<LiserrorrecibosDTO> aux = new List<LiserrorrecibosDTO>();
            foreach (LISERRORRECIBOS item in itemList)
                aux.Add(_AM.mapLISERRORRECIBOS(item));
            return aux;
        }
        /// <summary>
        /// Passing an empty LISGRUPOS list is a valid way to get an empty LisgruposDTO list.
        /// </summary>
        public List<LisgruposDTO> mapListLISGRUPOS(List<LISGRUPOS> itemList)
        {
            List<LisgruposDTO> aux = new List<LisgruposDTO>();
            foreach (LISGRUPOS item in itemList)
                aux.Add(_AM.mapLISGRUPOS(item));
            return aux;
        }
        /// <summary>
        /// Same element count in and out: eight LISGRUPOSFAMILIAS rows give eight DTOs.
        /// </summary>
        public List<LisgruposfamiliasDTO> mapListLISGRUPOSFAMILIAS(List<LISGRUPOSFAMILIAS> itemList)
        {
            List<LisgruposfamiliasDTO> aux = new List<LisgruposfamiliasDTO>();
            foreach (LISGRUPOSFAMILIAS item in itemList)
                aux.Add(_AM.mapLISGRUPOSFAMILIAS(item));
            return aux;
        }
        /// <summary>
        /// Separate from mapListMATERIAL: that method takes MATERIAL rows, this one takes
        /// LISMATERIAL rows.
        /// </summary>
        public List<LismaterialDTO> mapListLISMATERIAL(List<LISMATERIAL> itemList)
        {
            List<LismaterialDTO> aux = new List<LismaterialDTO>();
            foreach (LISMATERIAL item in itemList)
                aux.Add(_AM.mapLISMATERIAL(item));
            return aux;
        }
        /// <summary>
        /// Each LISPROMO element produces one call to _AM.mapLISPROMO and one appended entry.
        /// </summary>
        public List<LispromoDTO> mapListLISPROMO(List<LISPROMO> itemList)
        {
            List<LispromoDTO> aux = new List<LispromoDTO>();
            foreach (LISPROMO item in itemList)
                aux.Add(_AM.mapLISPROMO(item));
            return aux;
        }
        /// <summary>
        /// A null list argument throws at the foreach; an empty one returns an empty result.
        /// </summary>
        public List<LisrectificadosDTO> mapListLISRECTIFICADOS(List<LISRECTIFICADOS> itemList)
        {
            List<LisrectificadosDTO> aux = new List<LisrectificadosDTO>();
            foreach (LISRECTIFICADOS item in itemList)
                aux.Add(_AM.mapLISRECTIFICADOS(item));
            return aux;
        }
        /// <summary>
        /// Kept apart from mapListREGULARIZACION by its element type, LISREGULARIZACION.
        /// </summary>
        public List<LisregularizacionDTO> mapListLISREGULARIZACION(List<LISREGULARIZACION> itemList)
        {
            List<LisregularizacionDTO> aux = new List<LisregularizacionDTO>();
            foreach (LISREGULARIZACION item in itemList)
                aux.Add(_AM.mapLISREGULARIZACION(item));
            return aux;
        }
        /// <summary>
        /// For [r0, r1] the result is [_AM.mapLISREMESACURSOS(r0), _AM.mapLISREMESACURSOS(r1)].
        /// </summary>
        public List<LisremesacursosDTO> mapListLISREMESACURSOS(List<LISREMESACURSOS> itemList)
        {
            List<LisremesacursosDTO> aux = new List<LisremesacursosDTO>();
            foreach (LISREMESACURSOS item in itemList)
                aux.Add(_AM.mapLISREMESACURSOS(item));
            return aux;
        }
        /// <summary>
        /// Every LISRESUMENCENTROS row is visited once, in index order.
        /// </summary>
        public List<LisresumencentrosDTO> mapListLISRESUMENCENTROS(List<LISRESUMENCENTROS> itemList)
        {
            List<LisresumencentrosDTO> aux = new List<LisresumencentrosDTO>();
            foreach (LISRESUMENCENTROS item in itemList)
                aux.Add(_AM.mapLISRESUMENCENTROS(item));
            return aux;
        }
        /// <summary>
        /// No error is swallowed. A mapper failure on any LISRESUMENDEVOLUCIONES row ends the whole
        /// call.
        /// </summary>
        public List<LisresumendevolucionesDTO> mapListLISRESUMENDEVOLUCIONES(List<LISRESUMENDEVOLUCIONES> itemList)
        {
            List<LisresumendevolucionesDTO> aux = new List<LisresumendevolucionesDTO>();
            foreach (LISRESUMENDEVOLUCIONES item in itemList)
                aux.Add(_AM.mapLISRESUMENDEVOLUCIONES(item));
            return aux;
        }
        /// <summary>
        /// The result is a brand-new List&lt;LisretiradasDTO&gt; owned by the caller.
        /// </summary>
        public List<LisretiradasDTO> mapListLISRETIRADAS(List<LISRETIRADAS> itemList)
        {
            List<LisretiradasDTO> aux = new List<LisretiradasDTO>();
            foreach (LISRETIRADAS item in itemList)
                aux.Add(_AM.mapLISRETIRADAS(item));
            return aux;
        }
        /// <summary>
        /// Distinct from mapListTEMP_LISTA_DISTRIBUCION: the two take different row types and call
        /// different mappers.
        /// </summary>
        public List<ListadistribucionDTO> mapListLISTADISTRIBUCION(List<LISTADISTRIBUCION> itemList)
        {
            List<ListadistribucionDTO> aux = new List<ListadistribucionDTO>();
            foreach (LISTADISTRIBUCION item in itemList)
                aux.Add(_AM.mapLISTADISTRIBUCION(item));
            return aux;
        }
        /// <summary>
        /// Two LISTADOSMARKETING rows give two entries, in the same order.
        /// </summary>
        public List<ListadosmarketingDTO> mapListLISTADOSMARKETING(List<LISTADOSMARKETING> itemList)
        {
            List<ListadosmarketingDTO> aux = new List<ListadosmarketingDTO>();
            foreach (LISTADOSMARKETING item in itemList)
                aux.Add(_AM.mapLISTADOSMARKETING(item));
            return aux;
        }
        /// <summary>
        /// An empty LISTAESPERA input gives an empty, non-null list.
        /// </summary>
        public List<ListaesperaDTO> mapListLISTAESPERA(List<LISTAESPERA> itemList)
        {
            List<ListaesperaDTO> aux = new List<ListaesperaDTO>();
            foreach (LISTAESPERA item in itemList)
                aux.Add(_AM.mapLISTAESPERA(item));
            return aux;
        }
        /// <summary>
        /// Each LISTA_INCIDENCIAS row goes through _AM.mapLISTA_INCIDENCIAS and is appended
        /// straight away.
        /// </summary>
        public List<Lista_incidenciasDTO> mapListLISTA_INCIDENCIAS(List<LISTA_INCIDENCIAS> itemList)
        {
            List<Lista_incidenciasDTO> aux = new List<Lista_incidenciasDTO>();
            foreach (LISTA_INCIDENCIAS item in itemList)
                aux.Add(_AM.mapLISTA_INCIDENCIAS(item));
            return aux;
        }
        /// <summary>
        /// LIST_USOS, LISUSOSACT and USOS are separate types, each with its own list method; this
        /// one accepts only LIST_USOS.
        /// </summary>
        public List<List_usosDTO> mapListLIST_USOS(List<LIST_USOS> itemList)
        {
            List<List_usosDTO> aux = new List<List_usosDTO>();
            foreach (LIST_USOS item in itemList)
                aux.Add(_AM.mapLIST_USOS(item));
            return aux;
        }
        /// <summary>
        /// result[i] comes from itemList[i] for each LISUSOSACT row.
        /// </summary>
        public List<LisusosactDTO> mapListLISUSOSACT(List<LISUSOSACT> itemList)
        {
            List<LisusosactDTO> aux = new List<LisusosactDTO>();
            foreach (LISUSOSACT item in itemList)
                aux.Add(_AM.mapLISUSOSACT(item));
            return aux;
        }
        /// <summary>
        /// The method itself deletes nothing; each LISUSOSACTELIMINAR row is only mapped and
        /// appended.
        /// </summary>
        public List<LisusosacteliminarDTO> mapListLISUSOSACTELIMINAR(List<LISUSOSACTELIMINAR> itemList)
        {
            List<LisusosacteliminarDTO> aux = new List<LisusosacteliminarDTO>();
            foreach (LISUSOSACTELIMINAR item in itemList)
                aux.Add(_AM.mapLISUSOSACTELIMINAR(item));
            return aux;
        }
        /// <summary>
        /// Nulls in the LISUSUARIOSEDADSEXO list reach the mapper; the loop does not filter them.
        /// </summary>
        public List<LisusuariosedadsexoDTO> mapListLISUSUARIOSEDADSEXO(List<LISUSUARIOSEDADSEXO> itemList)
        {
            List<LisusuariosedadsexoDTO> aux = new List<LisusuariosedadsexoDTO>();
            foreach (LISUSUARIOSEDADSEXO item in itemList)
                aux.Add(_AM.mapLISUSUARIOSEDADSEXO(item));
            return aux;
        }
        /// <summary>
        /// Five LOG_RECIBOS rows produce five mapper calls and a five-entry list.
        /// </summary>
        public List<Log_recibosDTO> mapListLOG_RECIBOS(List<LOG_RECIBOS> itemList)
        {
            List<Log_recibosDTO> aux = new List<Log_recibosDTO>();
            foreach (LOG_RECIBOS item in itemList)
                aux.Add(_AM.mapLOG_RECIBOS(item));
            return aux;
        }
        /// <summary>
        /// Exceptions from _AM.mapLOG_WEBSERVICE are not caught or logged here; they go to the
        /// caller.
        /// </summary>
        public List<Log_webserviceDTO> mapListLOG_WEBSERVICE(List<LOG_WEBSERVICE> itemList)
        {
            List<Log_webserviceDTO> aux = new List<Log_webserviceDTO>();
            foreach (LOG_WEBSERVICE item in itemList)
                aux.Add(_AM.mapLOG_WEBSERVICE(item));
            return aux;
        }
        /// <summary>
        /// Each LOPD element is mapped in order, and the DTO list comes back with the same length.
        /// </summary>
        public List<LopdDTO> mapListLOPD(List<LOPD> itemList)
        {
            List<LopdDTO> aux = new List<LopdDTO>();
            foreach (LOPD item in itemList)
                aux.Add(_AM.mapLOPD(item));
            return aux;
        }
        /// <summary>
        /// An empty LUGAR_INCIDENCIA list returns immediately after creating aux.
        /// </summary>
        public List<Lugar_incidenciaDTO> mapListLUGAR_INCIDENCIA(List<LUGAR_INCIDENCIA> itemList)
        {
            List<Lugar_incidenciaDTO> aux = new List<Lugar_incidenciaDTO>();
            foreach (LUGAR_INCIDENCIA item in itemList)
                aux.Add(_AM.mapLUGAR_INCIDENCIA(item));
            return aux;
        }
        /// <summary>
        /// Independent of mapListCONTADORES_IMPRESION; each works only with its own row type.
        /// </summary>
        public List<Maquinas_impresionDTO> mapListMAQUINAS_IMPRESION(List<MAQUINAS_IMPRESION> itemList)
        {
            List<Maquinas_impresionDTO> aux = new List<Maquinas_impresionDTO>();
            foreach (MAQUINAS_IMPRESION item in itemList)
                aux.Add(_AM.mapMAQUINAS_IMPRESION(item));
            return aux;
        }
        /// <summary>
        /// The MATERIAL input is only enumerated, never changed, by this method.
        /// </summary>
        public List<MaterialDTO> mapListMATERIAL(List<MATERIAL> itemList)
        {
            List<MaterialDTO> aux = new List<MaterialDTO>();
            foreach (MATERIAL item in itemList)
                aux.Add(_AM.mapMATERIAL(item));
            return aux;
        }
        /// <summary>
        /// Handles MATRICULAS2 rows; differs from mapListCONCEPTOSMATRICULAS2, whose input is
        /// already a DTO list.
        /// </summary>
        public List<Matriculas2DTO> mapListMATRICULAS2(List<MATRICULAS2> itemList)
        {
            List<Matriculas2DTO> aux = new List<Matriculas2DTO>();
            foreach (MATRICULAS2 item in itemList)
                aux.Add(_AM.mapMATRICULAS2(item));
            return aux;
        }
        /// <summary>
        /// One MAX_ULTRECIBO row gives one result entry; the method does not aggregate rows.
        /// </summary>
        public List<Max_ultreciboDTO> mapListMAX_ULTRECIBO(List<MAX_ULTRECIBO> itemList)
        {
            List<Max_ultreciboDTO> aux = new List<Max_ultreciboDTO>();
            foreach (MAX_ULTRECIBO item in itemList)
                aux.Add(_AM.mapMAX_ULTRECIBO(item));
            return aux;
        }
        /// <summary>
        /// The returned list has one MonitoresDTO per MONITORES element, in input order.
        /// </summary>
        public List<MonitoresDTO> mapListMONITORES(List<MONITORES> itemList)
        {
            List<MonitoresDTO> aux = new List<MonitoresDTO>();
            foreach (MONITORES item in itemList)
                aux.Add(_AM.mapMONITORES(item));
            return aux;
        }
        /// <summary>
        /// A mapper failure part way through MOTIVOSBLOQUEOS discards everything already mapped in
        /// this call.
        /// </summary>
        public List<MotivosbloqueosDTO> mapListMOTIVOSBLOQUEOS(List<MOTIVOSBLOQUEOS> itemList)
        {
            List<MotivosbloqueosDTO> aux = new List<MotivosbloqueosDTO>();
            foreach (MOTIVOSBLOQUEOS item in itemList)
                aux.Add(_AM.mapMOTIVOSBLOQUEOS(item));
            return aux;
        }
        /// <summary>
        /// MOTIVOSDEVOLUCIONES and MOTIVOSDEVOLUCIONESSEPA are different types, each with its own
        /// method.
        /// </summary>
        public List<MotivosdevolucionesDTO> mapListMOTIVOSDEVOLUCIONES(List<MOTIVOSDEVOLUCIONES> itemList)
        {
            List<MotivosdevolucionesDTO> aux = new List<MotivosdevolucionesDTO>();
            foreach (MOTIVOSDEVOLUCIONES item in itemList)
                aux.Add(_AM.mapMOTIVOSDEVOLUCIONES(item));
            return aux;
        }
        /// <summary>
        /// Three MOTIVOSDEVOLUCIONESSEPA rows produce three calls to
        /// _AM.mapMOTIVOSDEVOLUCIONESSEPA.
        /// </summary>
        public List<MotivosdevolucionessepaDTO> mapListMOTIVOSDEVOLUCIONESSEPA(List<MOTIVOSDEVOLUCIONESSEPA> itemList)
        {
            List<MotivosdevolucionessepaDTO> aux = new List<MotivosdevolucionessepaDTO>();
            foreach (MOTIVOSDEVOLUCIONESSEPA item in itemList)
                aux.Add(_AM.mapMOTIVOSDEVOLUCIONESSEPA(item));
            return aux;
        }
        /// <summary>
        /// An empty MOTIVOSRECT input gives Count 0 in the result.
        /// </summary>
        public List<MotivosrectDTO> mapListMOTIVOSRECT(List<MOTIVOSRECT> itemList)
        {
            List<MotivosrectDTO> aux = new List<MotivosrectDTO>();
            foreach (MOTIVOSRECT item in itemList)
                aux.Add(_AM.mapMOTIVOSRECT(item));
            return aux;
        }
        /// <summary>
        /// Each MOTIVOS_BAJAS row is mapped independently; duplicates are kept.
        /// </summary>
        public List<Motivos_bajasDTO> mapListMOTIVOS_BAJAS(List<MOTIVOS_BAJAS> itemList)
        {
            List<Motivos_bajasDTO> aux = new List<Motivos_bajasDTO>();
            foreach (MOTIVOS_BAJAS item in itemList)
                aux.Add(_AM.mapMOTIVOS_BAJAS(item));
            return aux;
        }
        /// <summary>
        /// The result order follows the MOTIVOS_BAJAS_ABONADOS input, index by index.
        /// </summary>
        public List<Motivos_bajas_abonadosDTO> mapListMOTIVOS_BAJAS_ABONADOS(List<MOTIVOS_BAJAS_ABONADOS> itemList)
        {
            List<Motivos_bajas_abonadosDTO> aux = new List<Motivos_bajas_abonadosDTO>();
            foreach (MOTIVOS_BAJAS_ABONADOS item in itemList)
                aux.Add(_AM.mapMOTIVOS_BAJAS_ABONADOS(item));
            return aux;
        }
        /// <summary>
        /// First of the MOVTOS-prefixed methods; each handles one movement row type with the same
        /// loop.
        /// </summary>
        public List<MovtoscajaDTO> mapListMOVTOSCAJA(List<MOVTOSCAJA> itemList)
        {
            List<MovtoscajaDTO> aux = new List<MovtoscajaDTO>();
            foreach (MOVTOSCAJA item in itemList)
                aux.Add(_AM.mapMOVTOSCAJA(item));
            return aux;
        }
        /// <summary>
        /// Every MOVTOSCARGOS row gives exactly one MovtoscargosDTO.
        /// </summary>
        public List<MovtoscargosDTO> mapListMOVTOSCARGOS(List<MOVTOSCARGOS> itemList)
        {
            List<MovtoscargosDTO> aux = new List<MovtoscargosDTO>();
            foreach (MOVTOSCARGOS item in itemList)
                aux.Add(_AM.mapMOVTOSCARGOS(item));
            return aux;
        }
        /// <summary>
        /// A null MOVTOSCOMPRAS list throws at the foreach; the mapper is never reached.
        /// </summary>
        public List<MovtoscomprasDTO> mapListMOVTOSCOMPRAS(List<MOVTOSCOMPRAS> itemList)
        {
            List<MovtoscomprasDTO> aux = new List<MovtoscomprasDTO>();
            foreach (MOVTOSCOMPRAS item in itemList)
                aux.Add(_AM.mapMOVTOSCOMPRAS(item));
            return aux;
        }
        /// <summary>
        /// Accepts only MOVTOSCUOTAS1 rows; the numeric suffix is part of the type name, not a
        /// count.
        /// </summary>
        public List<Movtoscuotas1DTO> mapListMOVTOSCUOTAS1(List<MOVTOSCUOTAS1> itemList)
        {
            List<Movtoscuotas1DTO> aux = new List<Movtoscuotas1DTO>();
            foreach (MOVTOSCUOTAS1 item in itemList)
                aux.Add(_AM.mapMOVTOSCUOTAS1(item));
            return aux;
        }
        /// <summary>
        /// For four MOVTOSCURSOS rows, four mapper calls produce a four-entry list.
        /// </summary>
        public List<MovtoscursosDTO> mapListMOVTOSCURSOS(List<MOVTOSCURSOS> itemList)
        {
            List<MovtoscursosDTO> aux = new List<MovtoscursosDTO>();
            foreach (MOVTOSCURSOS item in itemList)
                aux.Add(_AM.mapMOVTOSCURSOS(item));
            return aux;
        }
        /// <summary>
        /// Nothing is cached: calling twice with the same MOVTOSDATOS list maps every row twice.
        /// </summary>
        public List<MovtosdatosDTO> mapListMOVTOSDATOS(List<MOVTOSDATOS> itemList)
        {
            List<MovtosdatosDTO> aux = new List<MovtosdatosDTO>();
            foreach (MOVTOSDATOS item in itemList)
                aux.Add(_AM.mapMOVTOSDATOS(item));
            return aux;
        }
        /// <summary>
        /// Each MOVTOSMATRICULA row is handed to _AM.mapMOVTOSMATRICULA and its return value is
        /// appended.
        /// </summary>
        public List<MovtosmatriculaDTO> mapListMOVTOSMATRICULA(List<MOVTOSMATRICULA> itemList)
        {
            List<MovtosmatriculaDTO> aux = new List<MovtosmatriculaDTO>();
            foreach (MOVTOSMATRICULA item in itemList)
                aux.Add(_AM.mapMOVTOSMATRICULA(item));
            return aux;
        }
        /// <summary>
        /// If the mapper returns null for a MOVTOSTPV row, a null entry sits at that index.
        /// </summary>
        public List<MovtostpvDTO> mapListMOVTOSTPV(List<MOVTOSTPV> itemList)
        {
            List<MovtostpvDTO> aux = new List<MovtostpvDTO>();
            foreach (MOVTOSTPV item in itemList)
                aux.Add(_AM.mapMOVTOSTPV(item));
            return aux;
        }
        /// <summary>
        /// An empty MUNDOSMS list yields an empty MundosmsDTO list.
        /// </summary>
        public List<MundosmsDTO> mapListMUNDOSMS(List<MUNDOSMS> itemList)
        {
            List<MundosmsDTO> aux = new List<MundosmsDTO>();
            foreach (MUNDOSMS item in itemList)
                aux.Add(_AM.mapMUNDOSMS(item));
            return aux;
        }
        /// <summary>
        /// Six NIVELES rows produce six NivelesDTO entries in the same order.
        /// </summary>
        public List<NivelesDTO> mapListNIVELES(List<NIVELES> itemList)
        {
            List<NivelesDTO> aux = new List<NivelesDTO>();
            foreach (NIVELES item in itemList)
                aux.Add(_AM.mapNIVELES(item));
            return aux;
        }
        /// <summary>
        /// The NUMEROS_SERIE_IMP input is read only; the method does not sort or otherwise reorder
        /// it.
        /// </summary>
        public List<Numeros_serie_impDTO> mapListNUMEROS_SERIE_IMP(List<NUMEROS_SERIE_IMP> itemList)
        {
            List<Numeros_serie_impDTO> aux = new List<Numeros_serie_impDTO>();
            foreach (NUMEROS_SERIE_IMP item in itemList)
                aux.Add(_AM.mapNUMEROS_SERIE_IMP(item));
            return aux;
        }
        /// <summary>
        /// The input elements here are already Pagos_webDTO, so input and output share one element
        /// type. Each element still goes through _AM.mapPAGOS_WEB, and the returned object is what
        /// gets stored.
        /// </summary>
        public List<Pagos_webDTO> mapListPAGOS_WEB(List<Pagos_webDTO> itemList)
        {
            List<Pagos_webDTO> aux = new List<Pagos_webDTO>();
            foreach (Pagos_webDTO item in itemList)
                aux.Add(_AM.mapPAGOS_WEB(item));
            return aux;
        }
        /// <summary>
        /// Each PAISES row maps to one PaisesDTO, and the list length is unchanged.
        /// </summary>
        public List<PaisesDTO> mapListPAISES(List<PAISES> itemList)
        {
            List<PaisesDTO> aux = new List<PaisesDTO>();
            foreach (PAISES item in itemList)
                aux.Add(_AM.mapPAISES(item));
            return aux;
        }
        /// <summary>
        /// PERFILES and PERFILESACCESOS are separate element types, each with its own list method.
        /// </summary>
        public List<PerfilesDTO> mapListPERFILES(List<PERFILES> itemList)
        {
            List<PerfilesDTO> aux = new List<PerfilesDTO>();
            foreach (PERFILES item in itemList)
                aux.Add(_AM.mapPERFILES(item));
            return aux;
        }
        /// <summary>
        /// With an empty PERFILESACCESOS list, _AM.mapPERFILESACCESOS is never called.
        /// </summary>
        public List<PerfilesaccesosDTO> mapListPERFILESACCESOS(List<PERFILESACCESOS> itemList)
        {
            List<PerfilesaccesosDTO> aux = new List<PerfilesaccesosDTO>();
            foreach (PERFILESACCESOS item in itemList)
                aux.Add(_AM.mapPERFILESACCESOS(item));
            return aux;
        }
        /// <summary>
        /// result[i] equals _AM.mapPETICIONCONCEPTOS(itemList[i]) for every i once the call
        /// completes.
        /// </summary>
        public List<PeticionconceptosDTO> mapListPETICIONCONCEPTOS(List<PETICIONCONCEPTOS> itemList)
        {
            List<PeticionconceptosDTO> aux = new List<PeticionconceptosDTO>();
            foreach (PETICIONCONCEPTOS item in itemList)
                aux.Add(_AM.mapPETICIONCONCEPTOS(item));
            return aux;
        }
        /// <summary>
        /// Duplicates in the PREINSCRIPCIONES_FAMILIARES list are mapped and kept twice.
        /// </summary>
        public List<Preinscripciones_familiaresDTO> mapListPREINSCRIPCIONES_FAMILIARES(List<PREINSCRIPCIONES_FAMILIARES> itemList)
        {
            List<Preinscripciones_familiaresDTO> aux = new List<Preinscripciones_familiaresDTO>();
            foreach (PREINSCRIPCIONES_FAMILIARES item in itemList)
                aux.Add(_AM.mapPREINSCRIPCIONES_FAMILIARES(item));
            return aux;
        }
        /// <summary>
        /// A mapper exception on any PREINSCRIPCIONES_WEB row ends the call with no result.
        /// </summary>
        public List<Preinscripciones_webDTO> mapListPREINSCRIPCIONES_WEB(List<PREINSCRIPCIONES_WEB> itemList)
        {
            List<Preinscripciones_webDTO> aux = new List<Preinscripciones_webDTO>();
            foreach (PREINSCRIPCIONES_WEB item in itemList)
                aux.Add(_AM.mapPREINSCRIPCIONES_WEB(item));
            return aux;
        }
        /// <summary>
        /// Two PRESUPUESTOS_ABONADOS rows give two entries, in order.
        /// </summary>
        public List<Presupuestos_abonadosDTO> mapListPRESUPUESTOS_ABONADOS(List<PRESUPUESTOS_ABONADOS> itemList)
        {
            List<Presupuestos_abonadosDTO> aux = new List<Presupuestos_abonadosDTO>();
            foreach (PRESUPUESTOS_ABONADOS item in itemList)
                aux.Add(_AM.mapPRESUPUESTOS_ABONADOS(item));
            return aux;
        }
        /// <summary>
        /// Returns a new list of ProfesionesDTO; its length equals the input length.
        /// </summary>
        public List<ProfesionesDTO> mapListPROFESIONES(List<PROFESIONES> itemList)
        {
            List<ProfesionesDTO> aux = new List<ProfesionesDTO>();
            foreach (PROFESIONES item in itemList)
                aux.Add(_AM.mapPROFESIONES(item));
            return aux;
        }
        /// <summary>
        /// First of several PROMOCION-prefixed methods, which differ only in row and mapper types.
        /// </summary>
        public List<PromocionDTO> mapListPROMOCION(List<PROMOCION> itemList)
        {
            List<PromocionDTO> aux = new List<PromocionDTO>();
            foreach (PROMOCION item in itemList)
                aux.Add(_AM.mapPROMOCION(item));
            return aux;
        }
        /// <summary>
        /// Each PROMOCIONES_ABONADOS element is converted once.
        /// </summary>
        public List<Promociones_abonadosDTO> mapListPROMOCIONES_ABONADOS(List<PROMOCIONES_ABONADOS> itemList)
        {
            List<Promociones_abonadosDTO> aux = new List<Promociones_abonadosDTO>();
            foreach (PROMOCIONES_ABONADOS item in itemList)
                aux.Add(_AM.mapPROMOCIONES_ABONADOS(item));
            return aux;
        }
        /// <summary>
        /// An empty PROMOCIONES_INSTALACIONES input gives an empty result.
        /// </summary>
        public List<Promociones_instalacionesDTO> mapListPROMOCIONES_INSTALACIONES(List<PROMOCIONES_INSTALACIONES> itemList)
        {
            List<Promociones_instalacionesDTO> aux = new List<Promociones_instalacionesDTO>();
            foreach (PROMOCIONES_INSTALACIONES item in itemList)
                aux.Add(_AM.mapPROMOCIONES_INSTALACIONES(item));
            return aux;
        }
        /// <summary>
        /// Every PROMOCION_ALTA_BAJA_CUOTAS row is passed unchanged to its mapper, in list order.
        /// </summary>
        public List<Promocion_alta_baja_cuotasDTO> mapListPROMOCION_ALTA_BAJA_CUOTAS(List<PROMOCION_ALTA_BAJA_CUOTAS> itemList)
        {
            List<Promocion_alta_baja_cuotasDTO> aux = new List<Promocion_alta_baja_cuotasDTO>();
            foreach (PROMOCION_ALTA_BAJA_CUOTAS item in itemList)
                aux.Add(_AM.mapPROMOCION_ALTA_BAJA_CUOTAS(item));
            return aux;
        }
        /// <summary>
        /// Null PROMOCION_CONCEPTOS entries are forwarded to the mapper without a check.
        /// </summary>
        public List<Promocion_conceptosDTO> mapListPROMOCION_CONCEPTOS(List<PROMOCION_CONCEPTOS> itemList)
        {
            List<Promocion_conceptosDTO> aux = new List<Promocion_conceptosDTO>();
            foreach (PROMOCION_CONCEPTOS item in itemList)
                aux.Add(_AM.mapPROMOCION_CONCEPTOS(item));
            return aux;
        }
        /// <summary>
        /// Ten PROVEEDORES rows give ten mapper calls and ten results.
        /// </summary>
        public List<ProveedoresDTO> mapListPROVEEDORES(List<PROVEEDORES> itemList)
        {
            List<ProveedoresDTO> aux = new List<ProveedoresDTO>();
            foreach (PROVEEDORES item in itemList)
                aux.Add(_AM.mapPROVEEDORES(item));
            return aux;
        }
        /// <summary>
        /// The PROVINCIAS list is only enumerated, so the caller's list is unchanged afterwards.
        /// </summary>
        public List<ProvinciasDTO> mapListPROVINCIAS(List<PROVINCIAS> itemList)
        {
            List<ProvinciasDTO> aux = new List<ProvinciasDTO>();
            foreach (PROVINCIAS item in itemList)
                aux.Add(_AM.mapPROVINCIAS(item));
            return aux;
        }
        /// <summary>
        /// Maps PT rows through _AM.mapPT one at a time and keeps their order.
        /// </summary>
        public List<PtDTO> mapListPT(List<PT> itemList)
        {
            List<PtDTO> aux = new List<PtDTO>();
            foreach (PT item in itemList)
                aux.Add(_AM.mapPT(item));
            return aux;
        }
        /// <summary>
        /// First of the RECIBOS-prefixed methods; each variant takes its own row type and calls its
        /// own mapper.
        /// </summary>
        public List<RecibosDTO> mapListRECIBOS(List<RECIBOS> itemList)
        {
            List<RecibosDTO> aux = new List<RecibosDTO>();
            foreach (RECIBOS item in itemList)
                aux.Add(_AM.mapRECIBOS(item));
            return aux;
        }
        /// <summary>
        /// One RecibosdetallesmayoDTO per RECIBOSDETALLESMAYO row, in input order.
        /// </summary>
        public List<RecibosdetallesmayoDTO> mapListRECIBOSDETALLESMAYO(List<RECIBOSDETALLESMAYO> itemList)
        {
            List<RecibosdetallesmayoDTO> aux = new List<RecibosdetallesmayoDTO>();
            foreach (RECIBOSDETALLESMAYO item in itemList)
                aux.Add(_AM.mapRECIBOSDETALLESMAYO(item));
            return aux;
        }
        /// <summary>
        /// An empty RECIBOSRECT list returns an empty list without calling _AM.
        /// </summary>
        public List<RecibosrectDTO> mapListRECIBOSRECT(List<RECIBOSRECT> itemList)
        {
            List<RecibosrectDTO> aux = new List<RecibosrectDTO>();
            foreach (RECIBOSRECT item in itemList)
                aux.Add(_AM.mapRECIBOSRECT(item));
            return aux;
        }
        /// <summary>
        /// A mapper failure on any RECIBOSREMESABLES row discards the partial result.
        /// </summary>
        public List<RecibosremesablesDTO> mapListRECIBOSREMESABLES(List<RECIBOSREMESABLES> itemList)
        {
            List<RecibosremesablesDTO> aux = new List<RecibosremesablesDTO>();
            foreach (RECIBOSREMESABLES item in itemList)
                aux.Add(_AM.mapRECIBOSREMESABLES(item));
            return aux;
        }
        /// <summary>
        /// Separate from mapListTMP_RECIBOS_DETALLES and mapListRECIBOS_DETALLES_CURSOS by element
        /// type.
        /// </summary>
        public List<Recibos_detallesDTO> mapListRECIBOS_DETALLES(List<RECIBOS_DETALLES> itemList)
        {
            List<Recibos_detallesDTO> aux = new List<Recibos_detallesDTO>();
            foreach (RECIBOS_DETALLES item in itemList)
                aux.Add(_AM.mapRECIBOS_DETALLES(item));
            return aux;
        }
        /// <summary>
        /// Three RECIBOS_DETALLES_CURSOS rows yield three entries.
        /// </summary>
        public List<Recibos_detalles_cursosDTO> mapListRECIBOS_DETALLES_CURSOS(List<RECIBOS_DETALLES_CURSOS> itemList)
        {
            List<Recibos_detalles_cursosDTO> aux = new List<Recibos_detalles_cursosDTO>();
            foreach (RECIBOS_DETALLES_CURSOS item in itemList)
                aux.Add(_AM.mapRECIBOS_DETALLES_CURSOS(item));
            return aux;
        }
        /// <summary>
        /// Each row is mapped on its own; the result count equals the input count.
        /// </summary>
        public List<Recibos_gesportDTO> mapListRECIBOS_GESPORT(List<RECIBOS_GESPORT> itemList)
        {
            List<Recibos_gesportDTO> aux = new List<Recibos_gesportDTO>();
            foreach (RECIBOS_GESPORT item in itemList)
                aux.Add(_AM.mapRECIBOS_GESPORT(item));
            return aux;
        }
        /// <summary>
        /// The REGISTROS list is not changed; the result is a separate list.
        /// </summary>
        public List<RegistrosDTO> mapListREGISTROS(List<REGISTROS> itemList)
        {
            List<RegistrosDTO> aux = new List<RegistrosDTO>();
            foreach (REGISTROS item in itemList)
                aux.Add(_AM.mapREGISTROS(item));
            return aux;
        }
        /// <summary>
        /// For [a, b, c] the result is [m(a), m(b), m(c)], with m = _AM.mapREGULARIZACION.
        /// </summary>
        public List<RegularizacionDTO> mapListREGULARIZACION(List<REGULARIZACION> itemList)
        {
            List<RegularizacionDTO> aux = new List<RegularizacionDTO>();
            foreach (REGULARIZACION item in itemList)
                aux.Add(_AM.mapREGULARIZACION(item));
            return aux;
        }
        /// <summary>
        /// A null REGULARIZACIONMATERIAL list throws at the foreach.
        /// </summary>
        public List<RegularizacionmaterialDTO> mapListREGULARIZACIONMATERIAL(List<REGULARIZACIONMATERIAL> itemList)
        {
            List<RegularizacionmaterialDTO> aux = new List<RegularizacionmaterialDTO>();
            foreach (REGULARIZACIONMATERIAL item in itemList)
                aux.Add(_AM.mapREGULARIZACIONMATERIAL(item));
            return aux;
        }
        /// <summary>
        /// Each REMESACURSOS element produces one appended DTO.
        /// </summary>
        public List<RemesacursosDTO> mapListREMESACURSOS(List<REMESACURSOS> itemList)
        {
            List<RemesacursosDTO> aux = new List<RemesacursosDTO>();
            foreach (REMESACURSOS item in itemList)
                aux.Add(_AM.mapREMESACURSOS(item));
            return aux;
        }
        /// <summary>
        /// An empty RENOVACIONCURSOS input gives Count 0 in the output.
        /// </summary>
        public List<RenovacioncursosDTO> mapListRENOVACIONCURSOS(List<RENOVACIONCURSOS> itemList)
        {
            List<RenovacioncursosDTO> aux = new List<RenovacioncursosDTO>();
            foreach (RENOVACIONCURSOS item in itemList)
                aux.Add(_AM.mapRENOVACIONCURSOS(item));
            return aux;
        }
        /// <summary>
        /// Each RESUMENBAJASPREVISTASPORIMPAGO row gives one result entry; no totals are computed
        /// here.
        /// </summary>
        public List<ResumenbajasprevistasporimpagoDTO> mapListRESUMENBAJASPREVISTASPORIMPAGO(List<RESUMENBAJASPREVISTASPORIMPAGO> itemList)
        {
            List<ResumenbajasprevistasporimpagoDTO> aux = new List<ResumenbajasprevistasporimpagoDTO>();
            foreach (RESUMENBAJASPREVISTASPORIMPAGO item in itemList)
                aux.Add(_AM.mapRESUMENBAJASPREVISTASPORIMPAGO(item));
            return aux;
        }
        /// <summary>
        /// The result order follows the RESUMENBAJASPREVISTASRES input order.
        /// </summary>
        public List<ResumenbajasprevistasresDTO> mapListRESUMENBAJASPREVISTASRES(List<RESUMENBAJASPREVISTASRES> itemList)
        {
            List<ResumenbajasprevistasresDTO> aux = new List<ResumenbajasprevistasresDTO>();
            foreach (RESUMENBAJASPREVISTASRES item in itemList)
                aux.Add(_AM.mapRESUMENBAJASPREVISTASRES(item));
            return aux;
        }
        /// <summary>
        /// Separate from mapListLISRESUMENCENTROS, which takes a different row type.
        /// </summary>
        public List<ResumencentrosDTO> mapListRESUMENCENTROS(List<RESUMENCENTROS> itemList)
        {
            List<ResumencentrosDTO> aux = new List<ResumencentrosDTO>();
            foreach (RESUMENCENTROS item in itemList)
                aux.Add(_AM.mapRESUMENCENTROS(item));
            return aux;
        }
        /// <summary>
        /// Every RESUMENFALTASCURSILLISTAS row is mapped; none is skipped.
        /// </summary>
        public List<ResumenfaltascursillistasDTO> mapListRESUMENFALTASCURSILLISTAS(List<RESUMENFALTASCURSILLISTAS> itemList)
        {
            List<ResumenfaltascursillistasDTO> aux = new List<ResumenfaltascursillistasDTO>();
            foreach (RESUMENFALTASCURSILLISTAS item in itemList)
                aux.Add(_AM.mapRESUMENFALTASCURSILLISTAS(item));
            return aux;
        }
        /// <summary>
        /// Eight RETIRADASEFECTIVO rows give eight DTOs.
        /// </summary>
        public List<RetiradasefectivoDTO> mapListRETIRADASEFECTIVO(List<RETIRADASEFECTIVO> itemList)
        {
            List<RetiradasefectivoDTO> aux = new List<RetiradasefectivoDTO>();
            foreach (RETIRADASEFECTIVO item in itemList)
                aux.Add(_AM.mapRETIRADASEFECTIVO(item));
            return aux;
        }
        /// <summary>
        /// An exception from _AM.mapREVISIONCUOTAS reaches the caller unchanged.
        /// </summary>
        public List<RevisioncuotasDTO> mapListREVISIONCUOTAS(List<REVISIONCUOTAS> itemList)
        {
            List<RevisioncuotasDTO> aux = new List<RevisioncuotasDTO>();
            foreach (REVISIONCUOTAS item in itemList)
                aux.Add(_AM.mapREVISIONCUOTAS(item));
            return aux;
        }
        /// <summary>
        /// Each row goes to its single-item mapper in list order; the result length equals the
        /// input length.
        /// </summary>
        public List<RobinsonsDTO> mapListROBINSONS(List<ROBINSONS> itemList)
        {
            List<RobinsonsDTO> aux = new List<RobinsonsDTO>();
            foreach (ROBINSONS item in itemList)
                aux.Add(_AM.mapROBINSONS(item));
            return aux;
        }
        /// <summary>
        /// An empty ROLES list gives an empty RolesDTO list.
        /// </summary>
        public List<RolesDTO> mapListROLES(List<ROLES> itemList)
        {
            List<RolesDTO> aux = new List<RolesDTO>();
            foreach (ROLES item in itemList)
                aux.Add(_AM.mapROLES(item));
            return aux;
        }
        /// <summary>
        /// Each SALDOSEMPRESAS row maps to one SaldosempresasDTO in the same position.
        /// </summary>
        public List<SaldosempresasDTO> mapListSALDOSEMPRESAS(List<SALDOSEMPRESAS> itemList)
        {
            List<SaldosempresasDTO> aux = new List<SaldosempresasDTO>();
            foreach (SALDOSEMPRESAS item in itemList)
                aux.Add(_AM.mapSALDOSEMPRESAS(item));
            return aux;
        }
        /// <summary>
        /// With n SMS rows there are n mapper calls and n appends.
        /// </summary>
        public List<SmsDTO> mapListSMS(List<SMS> itemList)
        {
            List<SmsDTO> aux = new List<SmsDTO>();
            foreach (SMS item in itemList)
                aux.Add(_AM.mapSMS(item));
            return aux;
        }
        /// <summary>
        /// The STOCK_CODLIBRA list is only read, and the returned list is new.
        /// </summary>
        public List<Stock_codlibraDTO> mapListSTOCK_CODLIBRA(List<STOCK_CODLIBRA> itemList)
        {
            List<Stock_codlibraDTO> aux = new List<Stock_codlibraDTO>();
            foreach (STOCK_CODLIBRA item in itemList)
                aux.Add(_AM.mapSTOCK_CODLIBRA(item));
            return aux;
        }
        /// <summary>
        /// Duplicate SUCURSALES references produce duplicate entries.
        /// </summary>
        public List<SucursalesDTO> mapListSUCURSALES(List<SUCURSALES> itemList)
        {
            List<SucursalesDTO> aux = new List<SucursalesDTO>();
            foreach (SUCURSALES item in itemList)
                aux.Add(_AM.mapSUCURSALES(item));
            return aux;
        }
        /// <summary>
        /// Null TAQUILLAS elements go to the mapper as they are.
        /// </summary>
        public List<TaquillasDTO> mapListTAQUILLAS(List<TAQUILLAS> itemList)
        {
            List<TaquillasDTO> aux = new List<TaquillasDTO>();
            foreach (TAQUILLAS item in itemList)
                aux.Add(_AM.mapTAQUILLAS(item));
            return aux;
        }
        /// <summary>
        /// Two TARJETAS rows give two TarjetasDTO entries, in input order.
        /// </summary>
        public List<TarjetasDTO> mapListTARJETAS(List<TARJETAS> itemList)
        {
            List<TarjetasDTO> aux = new List<TarjetasDTO>();
            foreach (TARJETAS item in itemList)
                aux.Add(_AM.mapTARJETAS(item));
            return aux;
        }
        /// <summary>
        /// Accepts only its own row type; the digits in the name are part of the type name and have
        /// no effect on the loop.
        /// </summary>
        public List<Temp_abonados_020517DTO> mapListTEMP_ABONADOS_020517(List<TEMP_ABONADOS_020517> itemList)
        {
            List<Temp_abonados_020517DTO> aux = new List<Temp_abonados_020517DTO>();
            foreach (TEMP_ABONADOS_020517 item in itemList)
                aux.Add(_AM.mapTEMP_ABONADOS_020517(item));
            return aux;
        }
        /// <summary>
        /// TEMP_ACTUALIZAR and TEMP_ACTUALIZAR2 are distinct types with separate list methods.
        /// </summary>
        public List<Temp_actualizarDTO> mapListTEMP_ACTUALIZAR(List<TEMP_ACTUALIZAR> itemList)
        {
            List<Temp_actualizarDTO> aux = new List<Temp_actualizarDTO>();
            foreach (TEMP_ACTUALIZAR item in itemList)
                aux.Add(_AM.mapTEMP_ACTUALIZAR(item));
            return aux;
        }
        /// <summary>
        /// Each TEMP_ACTUALIZAR2 row is mapped once, in order.
        /// </summary>
        public List<Temp_actualizar2DTO> mapListTEMP_ACTUALIZAR2(List<TEMP_ACTUALIZAR2> itemList)
        {
            List<Temp_actualizar2DTO> aux = new List<Temp_actualizar2DTO>();
            foreach (TEMP_ACTUALIZAR2 item in itemList)
                aux.Add(_AM.mapTEMP_ACTUALIZAR2(item));
            return aux;
        }
        /// <summary>
        /// An empty TEMP_ACT_RU_VARIABLE list returns an empty result.
        /// </summary>
        public List<Temp_act_ru_variableDTO> mapListTEMP_ACT_RU_VARIABLE(List<TEMP_ACT_RU_VARIABLE> itemList)
        {
            List<Temp_act_ru_variableDTO> aux = new List<Temp_act_ru_variableDTO>();
            foreach (TEMP_ACT_RU_VARIABLE item in itemList)
                aux.Add(_AM.mapTEMP_ACT_RU_VARIABLE(item));
            return aux;
        }
        /// <summary>
        /// The result count equals the number of TEMP_ALTASCURSOSPORCENTRO rows.
        /// </summary>
        public List<Temp_altascursosporcentroDTO> mapListTEMP_ALTASCURSOSPORCENTRO(List<TEMP_ALTASCURSOSPORCENTRO> itemList)
        {
            List<Temp_altascursosporcentroDTO> aux = new List<Temp_altascursosporcentroDTO>();
            foreach (TEMP_ALTASCURSOSPORCENTRO item in itemList)
                aux.Add(_AM.mapTEMP_ALTASCURSOSPORCENTRO(item));
            return aux;
        }
        /// <summary>
        /// A mapper exception on any TEMP_CAPTURAS row ends the call.
        /// </summary>
        public List<Temp_capturasDTO> mapListTEMP_CAPTURAS(List<TEMP_CAPTURAS> itemList)
        {
            List<Temp_capturasDTO> aux = new List<Temp_capturasDTO>();
            foreach (TEMP_CAPTURAS item in itemList)
                aux.Add(_AM.mapTEMP_CAPTURAS(item));
            return aux;
        }
        /// <summary>
        /// The TEMP_ counterpart of mapListCAPTURA_FIRMAS_SUBIDOS, with its own element type and
        /// mapper.
        /// </summary>
        public List<Temp_captura_firmas_subidosDTO> mapListTEMP_CAPTURA_FIRMAS_SUBIDOS(List<TEMP_CAPTURA_FIRMAS_SUBIDOS> itemList)
        {
            List<Temp_captura_firmas_subidosDTO> aux = new List<Temp_captura_firmas_subidosDTO>();
            foreach (TEMP_CAPTURA_FIRMAS_SUBIDOS item in itemList)
                aux.Add(_AM.mapTEMP_CAPTURA_FIRMAS_SUBIDOS(item));
            return aux;
        }
        /// <summary>
        /// For four TEMP_CODIGOS rows the mapper runs four times.
        /// </summary>
        public List<Temp_codigosDTO> mapListTEMP_CODIGOS(List<TEMP_CODIGOS> itemList)
        {
            List<Temp_codigosDTO> aux = new List<Temp_codigosDTO>();
            foreach (TEMP_CODIGOS item in itemList)
                aux.Add(_AM.mapTEMP_CODIGOS(item));
            return aux;
        }
        /// <summary>
        /// Each TEMP_CONCEPTOS row yields one DTO at the same index.
        /// </summary>
        public List<Temp_conceptosDTO> mapListTEMP_CONCEPTOS(List<TEMP_CONCEPTOS> itemList)
        {
            List<Temp_conceptosDTO> aux = new List<Temp_conceptosDTO>();
            foreach (TEMP_CONCEPTOS item in itemList)
                aux.Add(_AM.mapTEMP_CONCEPTOS(item));
            return aux;
        }
        /// <summary>
        /// Each row goes to its own single-item mapper; the result count matches the input count.
        /// </summary>
        public List<Temp_cur_lisboaDTO> mapListTEMP_CUR_LISBOA(List<TEMP_CUR_LISBOA> itemList)
        {
            List<Temp_cur_lisboaDTO> aux = new List<Temp_cur_lisboaDTO>();
            foreach (TEMP_CUR_LISBOA item in itemList)
                aux.Add(_AM.mapTEMP_CUR_LISBOA(item));
            return aux;
        }
        /// <summary>
        /// An empty TEMP_LISTA_DISTRIBUCION list returns an empty list.
        /// </summary>
        public List<Temp_lista_distribucionDTO> mapListTEMP_LISTA_DISTRIBUCION(List<TEMP_LISTA_DISTRIBUCION> itemList)
        {
            List<Temp_lista_distribucionDTO> aux = new List<Temp_lista_distribucionDTO>();
            foreach (TEMP_LISTA_DISTRIBUCION item in itemList)
                aux.Add(_AM.mapTEMP_LISTA_DISTRIBUCION(item));
            return aux;
        }
        /// <summary>
        /// Every TEMP_PAGO_RECIBO_TARJETA row is mapped in order.
        /// </summary>
        public List<Temp_pago_recibo_tarjetaDTO> mapListTEMP_PAGO_RECIBO_TARJETA(List<TEMP_PAGO_RECIBO_TARJETA> itemList)
        {
            List<Temp_pago_recibo_tarjetaDTO> aux = new List<Temp_pago_recibo_tarjetaDTO>();
            foreach (TEMP_PAGO_RECIBO_TARJETA item in itemList)
                aux.Add(_AM.mapTEMP_PAGO_RECIBO_TARJETA(item));
            return aux;
        }
        /// <summary>
        /// TEMP_RECIBOS and TMP_RECIBOS are different types handled by different methods.
        /// </summary>
        public List<Temp_recibosDTO> mapListTEMP_RECIBOS(List<TEMP_RECIBOS> itemList)
        {
            List<Temp_recibosDTO> aux = new List<Temp_recibosDTO>();
            foreach (TEMP_RECIBOS item in itemList)
                aux.Add(_AM.mapTEMP_RECIBOS(item));
            return aux;
        }
        /// <summary>
        /// Each row is mapped independently, and the result order matches the input.
        /// </summary>
        public List<Temp_recibos_gesportDTO> mapListTEMP_RECIBOS_GESPORT(List<TEMP_RECIBOS_GESPORT> itemList)
        {
            List<Temp_recibos_gesportDTO> aux = new List<Temp_recibos_gesportDTO>();
            foreach (TEMP_RECIBOS_GESPORT item in itemList)
                aux.Add(_AM.mapTEMP_RECIBOS_GESPORT(item));
            return aux;
        }
        /// <summary>
        /// Accepts only its own row type; each element goes through the matching single-item method
        /// on _AM.
        /// </summary>
        public List<Temp_peltetec_usuariosDTO> mapListTEMP_PELTETEC_USUARIOS(List<TEMP_PELTETEC_USUARIOS> itemList)
        {
            List<Temp_peltetec_usuariosDTO> aux = new List<Temp_peltetec_usuariosDTO>();
            foreach (TEMP_PELTETEC_USUARIOS item in itemList)
                aux.Add(_AM.mapTEMP_PELTETEC_USUARIOS(item));
            return aux;
        }
        /// <summary>
        /// Five TIPOSACCESOS rows give five TiposaccesosDTO entries.
        /// </summary>
        public List<TiposaccesosDTO> mapListTIPOSACCESOS(List<TIPOSACCESOS> itemList)
        {
            List<TiposaccesosDTO> aux = new List<TiposaccesosDTO>();
            foreach (TIPOSACCESOS item in itemList)
                aux.Add(_AM.mapTIPOSACCESOS(item));
            return aux;
        }
        /// <summary>
        /// An empty TIPOSCUOTAS list never calls _AM.mapTIPOSCUOTAS.
        /// </summary>
        public List<TiposcuotasDTO> mapListTIPOSCUOTAS(List<TIPOSCUOTAS> itemList)
        {
            List<TiposcuotasDTO> aux = new List<TiposcuotasDTO>();
            foreach (TIPOSCUOTAS item in itemList)
                aux.Add(_AM.mapTIPOSCUOTAS(item));
            return aux;
        }
        /// <summary>
        /// TIPOS_CAPTURAS rows are mapped one by one, keeping their order.
        /// </summary>
        public List<Tipos_capturasDTO> mapListTIPOS_CAPTURAS(List<TIPOS_CAPTURAS> itemList)
        {
            List<Tipos_capturasDTO> aux = new List<Tipos_capturasDTO>();
            foreach (TIPOS_CAPTURAS item in itemList)
                aux.Add(_AM.mapTIPOS_CAPTURAS(item));
            return aux;
        }
        /// <summary>
        /// A null TIPOS_CURSOS list throws at the foreach.
        /// </summary>
        public List<Tipos_cursosDTO> mapListTIPOS_CURSOS(List<TIPOS_CURSOS> itemList)
        {
            List<Tipos_cursosDTO> aux = new List<Tipos_cursosDTO>();
            foreach (TIPOS_CURSOS item in itemList)
                aux.Add(_AM.mapTIPOS_CURSOS(item));
            return aux;
        }
        /// <summary>
        /// Each TIPO_DIRECCIONES row gives one DTO.
        /// </summary>
        public List<Tipo_direccionesDTO> mapListTIPO_DIRECCIONES(List<TIPO_DIRECCIONES> itemList)
        {
            List<Tipo_direccionesDTO> aux = new List<Tipo_direccionesDTO>();
            foreach (TIPO_DIRECCIONES item in itemList)
                aux.Add(_AM.mapTIPO_DIRECCIONES(item));
            return aux;
        }
        /// <summary>
        /// Duplicate TIPO_DOCUMENTOS entries are kept as separate results.
        /// </summary>
        public List<Tipo_documentosDTO> mapListTIPO_DOCUMENTOS(List<TIPO_DOCUMENTOS> itemList)
        {
            List<Tipo_documentosDTO> aux = new List<Tipo_documentosDTO>();
            foreach (TIPO_DOCUMENTOS item in itemList)
                aux.Add(_AM.mapTIPO_DOCUMENTOS(item));
            return aux;
        }
        /// <summary>
        /// Two TIPO_INCIDENCIA rows produce two mapper calls.
        /// </summary>
        public List<Tipo_incidenciaDTO> mapListTIPO_INCIDENCIA(List<TIPO_INCIDENCIA> itemList)
        {
            List<Tipo_incidenciaDTO> aux = new List<Tipo_incidenciaDTO>();
            foreach (TIPO_INCIDENCIA item in itemList)
                aux.Add(_AM.mapTIPO_INCIDENCIA(item));
            return aux;
        }
        /// <summary>
        /// The TITULARES_CUENTAS input is read only.
        /// </summary>
        public List<Titulares_cuentasDTO> mapListTITULARES_CUENTAS(List<TITULARES_CUENTAS> itemList)
        {
            List<Titulares_cuentasDTO> aux = new List<Titulares_cuentasDTO>();
            foreach (TITULARES_CUENTAS item in itemList)
                aux.Add(_AM.mapTITULARES_CUENTAS(item));
            return aux;
        }
        /// <summary>
        /// TMP_ABONADOS is distinct from ABONADOS_TEMP and ABONADOS; each has its own list method.
        /// </summary>
        public List<Tmp_abonadosDTO> mapListTMP_ABONADOS(List<TMP_ABONADOS> itemList)
        {
            List<Tmp_abonadosDTO> aux = new List<Tmp_abonadosDTO>();
            foreach (TMP_ABONADOS item in itemList)
                aux.Add(_AM.mapTMP_ABONADOS(item));
            return aux;
        }
        /// <summary>
        /// Each TMP_LISTA_SOCIOS_COMPARATIVA row is mapped on its own; the method compares nothing.
        /// </summary>
        public List<Tmp_lista_socios_comparativaDTO> mapListTMP_LISTA_SOCIOS_COMPARATIVA(List<TMP_LISTA_SOCIOS_COMPARATIVA> itemList)
        {
            List<Tmp_lista_socios_comparativaDTO> aux = new List<Tmp_lista_socios_comparativaDTO>();
            foreach (TMP_LISTA_SOCIOS_COMPARATIVA item in itemList)
                aux.Add(_AM.mapTMP_LISTA_SOCIOS_COMPARATIVA(item));
            return aux;
        }
        /// <summary>
        /// An empty TMP_RECIBOS list gives an empty result.
        /// </summary>
        public List<Tmp_recibosDTO> mapListTMP_RECIBOS(List<TMP_RECIBOS> itemList)
        {
            List<Tmp_recibosDTO> aux = new List<Tmp_recibosDTO>();
            foreach (TMP_RECIBOS item in itemList)
                aux.Add(_AM.mapTMP_RECIBOS(item));
            return aux;
        }
        /// <summary>
        /// result[i] is built from itemList[i] for each TMP_RECIBOS_DETALLES row.
        /// </summary>
        public List<Tmp_recibos_detallesDTO> mapListTMP_RECIBOS_DETALLES(List<TMP_RECIBOS_DETALLES> itemList)
        {
            List<Tmp_recibos_detallesDTO> aux = new List<Tmp_recibos_detallesDTO>();
            foreach (TMP_RECIBOS_DETALLES item in itemList)
                aux.Add(_AM.mapTMP_RECIBOS_DETALLES(item));
            return aux;
        }
        /// <summary>
        /// Three TRABAJADORES_DIAS_EFECTIVOS rows give three entries; no values are summed here.
        /// </summary>
        public List<Trabajadores_dias_efectivosDTO> mapListTRABAJADORES_DIAS_EFECTIVOS(List<TRABAJADORES_DIAS_EFECTIVOS> itemList)
        {
            List<Trabajadores_dias_efectivosDTO> aux = new List<Trabajadores_dias_efectivosDTO>();
            foreach (TRABAJADORES_DIAS_EFECTIVOS item in itemList)
                aux.Add(_AM.mapTRABAJADORES_DIAS_EFECTIVOS(item));
            return aux;
        }
        /// <summary>
        /// A mapper failure on any TRABAJADORES_PRECIOS_PACTADOS row discards the partial result.
        /// </summary>
        public List<Trabajadores_precios_pactadosDTO> mapListTRABAJADORES_PRECIOS_PACTADOS(List<TRABAJADORES_PRECIOS_PACTADOS> itemList)
        {
            List<Trabajadores_precios_pactadosDTO> aux = new List<Trabajadores_precios_pactadosDTO>();
            foreach (TRABAJADORES_PRECIOS_PACTADOS item in itemList)
                aux.Add(_AM.mapTRABAJADORES_PRECIOS_PACTADOS(item));
            return aux;
        }
        /// <summary>
        /// Each TRASPASOCAJAS row maps to one TraspasocajasDTO, in order.
        /// </summary>
        public List<TraspasocajasDTO> mapListTRASPASOCAJAS(List<TRASPASOCAJAS> itemList)
        {
            List<TraspasocajasDTO> aux = new List<TraspasocajasDTO>();
            foreach (TRASPASOCAJAS item in itemList)
                aux.Add(_AM.mapTRASPASOCAJAS(item));
            return aux;
        }
        /// <summary>
        /// Nothing here picks a latest row: every ULTIMO_ACCESO element is mapped.
        /// </summary>
        public List<Ultimo_accesoDTO> mapListULTIMO_ACCESO(List<ULTIMO_ACCESO> itemList)
        {
            List<Ultimo_accesoDTO> aux = new List<Ultimo_accesoDTO>();
            foreach (ULTIMO_ACCESO item in itemList)
                aux.Add(_AM.mapULTIMO_ACCESO(item));
            return aux;
        }
        /// <summary>
        /// USOS, USOS1 and USOS_LOG are separate types, each with its own list method.
        /// </summary>
        public List<UsosDTO> mapListUSOS(List<USOS> itemList)
        {
            List<UsosDTO> aux = new List<UsosDTO>();
            foreach (USOS item in itemList)
                aux.Add(_AM.mapUSOS(item));
            return aux;
        }
        /// <summary>
        /// Each USOS1 row produces one Usos1DTO.
        /// </summary>
        public List<Usos1DTO> mapListUSOS1(List<USOS1> itemList)
        {
            List<Usos1DTO> aux = new List<Usos1DTO>();
            foreach (USOS1 item in itemList)
                aux.Add(_AM.mapUSOS1(item));
            return aux;
        }
        /// <summary>
        /// An empty USOS_LOG list returns an empty result.
        /// </summary>
        public List<Usos_logDTO> mapListUSOS_LOG(List<USOS_LOG> itemList)
        {
            List<Usos_logDTO> aux = new List<Usos_logDTO>();
            foreach (USOS_LOG item in itemList)
                aux.Add(_AM.mapUSOS_LOG(item));
            return aux;
        }
        /// <summary>
        /// Accepts only its own row type and maps each element through the matching single-item
        /// method.
        /// </summary>
        public List<Usuaariosgesport_usuarioslibraDTO> mapListUSUAARIOSGESPORT_USUARIOSLIBRA(List<USUAARIOSGESPORT_USUARIOSLIBRA> itemList)
        {
            List<Usuaariosgesport_usuarioslibraDTO> aux = new List<Usuaariosgesport_usuarioslibraDTO>();
            foreach (USUAARIOSGESPORT_USUARIOSLIBRA item in itemList)
                aux.Add(_AM.mapUSUAARIOSGESPORT_USUARIOSLIBRA(item));
            return aux;
        }
        /// <summary>
        /// First of the USUARIOS-prefixed methods; each takes its own row type.
        /// </summary>
        public List<UsuariosDTO> mapListUSUARIOS(List<USUARIOS> itemList)
        {
            List<UsuariosDTO> aux = new List<UsuariosDTO>();
            foreach (USUARIOS item in itemList)
                aux.Add(_AM.mapUSUARIOS(item));
            return aux;
        }
        /// <summary>
        /// Four USUARIOSACCESOS rows give four results.
        /// </summary>
        public List<UsuariosaccesosDTO> mapListUSUARIOSACCESOS(List<USUARIOSACCESOS> itemList)
        {
            List<UsuariosaccesosDTO> aux = new List<UsuariosaccesosDTO>();
            foreach (USUARIOSACCESOS item in itemList)
                aux.Add(_AM.mapUSUARIOSACCESOS(item));
            return aux;
        }
        /// <summary>
        /// A null USUARIOSINSTALACIONES list throws at the foreach.
        /// </summary>
        public List<UsuariosinstalacionesDTO> mapListUSUARIOSINSTALACIONES(List<USUARIOSINSTALACIONES> itemList)
        {
            List<UsuariosinstalacionesDTO> aux = new List<UsuariosinstalacionesDTO>();
            foreach (USUARIOSINSTALACIONES item in itemList)
                aux.Add(_AM.mapUSUARIOSINSTALACIONES(item));
            return aux;
        }
        /// <summary>
        /// Each USUARIOSPERFILES element is mapped once, in order.
        /// </summary>
        public List<UsuariosperfilesDTO> mapListUSUARIOSPERFILES(List<USUARIOSPERFILES> itemList)
        {
            List<UsuariosperfilesDTO> aux = new List<UsuariosperfilesDTO>();
            foreach (USUARIOSPERFILES item in itemList)
                aux.Add(_AM.mapUSUARIOSPERFILES(item));
            return aux;
        }
        /// <summary>
        /// Duplicate USUARIOS_ROLES rows remain duplicates in the output.
        /// </summary>
        public List<Usuarios_rolesDTO> mapListUSUARIOS_ROLES(List<USUARIOS_ROLES> itemList)
        {
            List<Usuarios_rolesDTO> aux = new List<Usuarios_rolesDTO>();
            foreach (USUARIOS_ROLES item in itemList)
                aux.Add(_AM.mapUSUARIOS_ROLES(item));
            return aux;
        }
        /// <summary>
        /// Each row goes through its single-item mapper in list order, and nothing is filtered out.
        /// </summary>
        public List<Usuario_myvitaleDTO> mapListUSUARIO_MYVITALE(List<USUARIO_MYVITALE> itemList)
        {
            List<Usuario_myvitaleDTO> aux = new List<Usuario_myvitaleDTO>();
            foreach (USUARIO_MYVITALE item in itemList)
                aux.Add(_AM.mapUSUARIO_MYVITALE(item));
            return aux;
        }
        /// <summary>
        /// Maps every element of its row type; the result has the same length as the input.
        /// </summary>
        public List<VersionDTO> mapListVERSION(List<VERSION> itemList)
        {
            List<VersionDTO> aux = new List<VersionDTO>();
            foreach (VERSION item in itemList)
                aux.Add(_AM.mapVERSION(item));
            return aux;
        }
        /// <summary>
        /// An empty VIP list gives an empty VipDTO list.
        /// </summary>
        public List<VipDTO> mapListVIP(List<VIP> itemList)
        {
            List<VipDTO> aux = new List<VipDTO>();
            foreach (VIP item in itemList)
                aux.Add(_AM.mapVIP(item));
            return aux;
        }
        /// <summary>
        /// First of the WEB_-prefixed methods, which share the same per-element pattern.
        /// </summary>
        public List<Web_bloqueo_cursosDTO> mapListWEB_BLOQUEO_CURSOS(List<WEB_BLOQUEO_CURSOS> itemList)
        {
            List<Web_bloqueo_cursosDTO> aux = new List<Web_bloqueo_cursosDTO>();
            foreach (WEB_BLOQUEO_CURSOS item in itemList)
                aux.Add(_AM.mapWEB_BLOQUEO_CURSOS(item));
            return aux;
        }
        /// <summary>
        /// Each WEB_EMAILS row is mapped and appended in order.
        /// </summary>
        public List<Web_emailsDTO> mapListWEB_EMAILS(List<WEB_EMAILS> itemList)
        {
            List<Web_emailsDTO> aux = new List<Web_emailsDTO>();
            foreach (WEB_EMAILS item in itemList)
                aux.Add(_AM.mapWEB_EMAILS(item));
            return aux;
        }
        /// <summary>
        /// Two WEB_INSTALACION_CENTRO rows give two DTOs.
        /// </summary>
        public List<Web_instalacion_centroDTO> mapListWEB_INSTALACION_CENTRO(List<WEB_INSTALACION_CENTRO> itemList)
        {
            List<Web_instalacion_centroDTO> aux = new List<Web_instalacion_centroDTO>();
            foreach (WEB_INSTALACION_CENTRO item in itemList)
                aux.Add(_AM.mapWEB_INSTALACION_CENTRO(item));
            return aux;
        }
        /// <summary>
        /// A mapper exception on any WEB_PISTA_INSTALACION row ends the call.
        /// </summary>
        public List<Web_pista_instalacionDTO> mapListWEB_PISTA_INSTALACION(List<WEB_PISTA_INSTALACION> itemList)
        {
            List<Web_pista_instalacionDTO> aux = new List<Web_pista_instalacionDTO>();
            foreach (WEB_PISTA_INSTALACION item in itemList)
                aux.Add(_AM.mapWEB_PISTA_INSTALACION(item));
            return aux;
        }
        /// <summary>
        /// The WEB_RESERVA_PISTA input is read only; the result is a new list.
        /// </summary>
        public List<Web_reserva_pistaDTO> mapListWEB_RESERVA_PISTA(List<WEB_RESERVA_PISTA> itemList)
        {
            List<Web_reserva_pistaDTO> aux = new List<Web_reserva_pistaDTO>();
            foreach (WEB_RESERVA_PISTA item in itemList)
                aux.Add(_AM.mapWEB_RESERVA_PISTA(item));
            return aux;
        }
        /// <summary>
        /// Distinct from mapListWEB_INSTALACION_CENTRO because its element type is
        /// WEB_TIPO_INSTALACION_CENTRO.
        /// </summary>
        public List<Web_tipo_instalacion_centroDTO> mapListWEB_TIPO_INSTALACION_CENTRO(List<WEB_TIPO_INSTALACION_CENTRO> itemList)
        {
            List<Web_tipo_instalacion_centroDTO> aux = new List<Web_tipo_instalacion_centroDTO>();
            foreach (WEB_TIPO_INSTALACION_CENTRO item in itemList)
                aux.Add(_AM.mapWEB_TIPO_INSTALACION_CENTRO(item));
            return aux;
        }

    }
}
