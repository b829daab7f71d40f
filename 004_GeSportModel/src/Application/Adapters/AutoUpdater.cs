/*
 * Copies values from query-result DTOs onto entity objects. There is one public method per target
 * table, or per subset of a table's columns. Each method takes a source DTO, a single value or
 * nothing, plus the entity by ref, and assigns entity members from what it is given. No method
 * returns a value, queries a database or saves anything, so any loading and saving happens outside
 * this class. The class keeps no fields, so calls share no state and may come in any order. Most
 * methods are straight field-for-field copies; a few convert types, translate text into stored
 * codes or bools, or write a member only when it changed.
 */
using System;

namespace GeSportModel.Application.Adapters
{
    /// <summary>
    /// Declares no fields and no explicit constructor, so any instance behaves like any other and
    /// results depend only on the arguments. Each method writes entity members through the ref
    /// parameter and none reassigns the parameter itself, so the caller's variable still refers to
    /// the same entity afterwards. A null DTO or entity of reference type throws
    /// NullReferenceException at its first member access. Whatever the DTO holds, null included
    /// where the member allows it, replaces the stored value. The exceptions are the guarded
    /// members in UpdateListaespera.
    /// </summary>
    public class AutoUpdater
    {
        /// <summary>
        /// Full member copy: every listed column is taken from the DTO, including CODINSTALACION
        /// and CODIGO, so the entity ends up with the DTO's identifiers as well as its data.
        /// Nothing is merged; a null or empty value in the DTO overwrites what the entity held. To
        /// change a single column without touching the others, use the narrow methods further down
        /// (UpdateAbonadoFecNac, UpdatepagadoCaja, UpdateObservaciones, UpdateEmail).
        /// </summary>
        public void UpdateAbonados(Application.SQLResults.AbonadosDTO DTO, ref ABONADOS Entity)
        {
            // The identifier pair is written first. A DTO whose CODINSTALACION or CODIGO differ
            // from the loaded entity rewrites those members too, and this method does not check
            // that they match.
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.APELLIDOS = DTO.APELLIDOS;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.DIRECCION = DTO.DIRECCION;
            Entity.POBLACION = DTO.POBLACION;
            Entity.CODPOSTAL = DTO.CODPOSTAL;
            Entity.CODPROVINCIA = DTO.CODPROVINCIA;
            Entity.CODBANCO = DTO.CODBANCO;
            Entity.CODAGENCIA = DTO.CODAGENCIA;
            Entity.DC = DTO.DC;
            // The split account members (CODBANCO, CODAGENCIA, DC, CUENTA) are copied here, and
            // CLAVEPAIS, CODCONTROL, CODCONTROLIBAN and CUENTAIBAN follow further down. Each is
            // assigned on its own, with no consistency check between the two groups.
            Entity.CUENTA = DTO.CUENTA;
            Entity.TELEFONO1 = DTO.TELEFONO1;
            Entity.TELEFONO2 = DTO.TELEFONO2;
            Entity.DNI = DTO.DNI;
            Entity.EMAIL = DTO.EMAIL;
            Entity.PROFESION = DTO.PROFESION;
            Entity.CODCUOTA = DTO.CODCUOTA;
            Entity.FORMAPAGO = DTO.FORMAPAGO;
            Entity.CODIGORELACION = DTO.CODIGORELACION;
            Entity.FECNACIM = DTO.FECNACIM;
            Entity.FECALTA = DTO.FECALTA;
            Entity.FECBAJA = DTO.FECBAJA;
            Entity.SEXO = DTO.SEXO;
            Entity.CURSILLISTA = DTO.CURSILLISTA;
            Entity.CODNIVEL = DTO.CODNIVEL;
            Entity.PLANTILLA = DTO.PLANTILLA;
            Entity.CODTARJETA = DTO.CODTARJETA;
            // MODIFICADO and ENVIADO take whatever the DTO carries. This method does not set them
            // itself to record that an update happened.
            Entity.MODIFICADO = DTO.MODIFICADO;
            Entity.ENVIADO = DTO.ENVIADO;
            Entity.PUBLICIDAD = DTO.PUBLICIDAD;
            Entity.OBSERVACIONES = DTO.OBSERVACIONES;
            // FEC_MOD and FECMODIF are separate members, and both are copied from the DTO rather
            // than stamped with the current time.
            Entity.FEC_MOD = DTO.FEC_MOD;
            Entity.FECMODIF = DTO.FECMODIF;
            Entity.CODPROFESION = DTO.CODPROFESION;
            Entity.CLAVEPAIS = DTO.CLAVEPAIS;
            Entity.CODCONTROL = DTO.CODCONTROL;
            Entity.MANDATO = DTO.MANDATO;
            Entity.FECHAFIRMA = DTO.FECHAFIRMA;
            Entity.FECALTARECIBOS = DTO.FECALTARECIBOS;
            Entity.IMP_DESCUENTO = DTO.IMP_DESCUENTO;
            Entity.VALIDADO = DTO.VALIDADO;
            Entity.CODCONTROLIBAN = DTO.CODCONTROLIBAN;
            Entity.CUENTAIBAN = DTO.CUENTAIBAN;
            Entity.FECMANDATO = DTO.FECMANDATO;
            // From NUMTARJETA to PAGADO_CAJA, these members are not written by
            // UpdateAbonados_temp. From TIPO_DIRECCION onward, UpdateTmp_abonados does not write
            // them either, so this full copy is the only one here that sets all of them.
            Entity.NUMTARJETA = DTO.NUMTARJETA;
            Entity.CADUCIDADTARJETA = DTO.CADUCIDADTARJETA;
            Entity.NACIONALIDAD = DTO.NACIONALIDAD;
            Entity.FECHAADVERTENCIA = DTO.FECHAADVERTENCIA;
            Entity.FECHABLOQUEO = DTO.FECHABLOQUEO;
            Entity.TIPO_DIRECCION = DTO.TIPO_DIRECCION;
            Entity.PISO = DTO.PISO;
            Entity.PUERTA = DTO.PUERTA;
            Entity.NUMERO = DTO.NUMERO;
            Entity.TIPO_DOC = DTO.TIPO_DOC;
            Entity.RESTO_DIRECCION = DTO.RESTO_DIRECCION;
            Entity.PAGADO_CAJA = DTO.PAGADO_CAJA;
        }

        /// <summary>
        /// Narrow update from the AbonadosDTO13 shape: only these eight columns change, while
        /// identifiers, names and payment data stay as loaded. Every column written here is also
        /// written by UpdateDTO13, which takes the same DTO type, so that method is the wider
        /// choice for the same input.
        /// </summary>
        public void UpdateAbonados2(Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices.AbonadosDTO13 DTO, ref ABONADOS Entity)
        {
            Entity.FECMANDATO = DTO.FECMANDATO;
            Entity.FEC_MOD = DTO.FEC_MOD;
            Entity.FECALTARECIBOS = DTO.FECALTARECIBOS;
            Entity.IMP_DESCUENTO = DTO.IMP_DESCUENTO;
            Entity.TIPO_DOC = DTO.TIPO_DOC;
            Entity.FECNACIM = DTO.FECNACIM;
            Entity.EMAIL = DTO.EMAIL;
            Entity.CURSILLISTA = DTO.CURSILLISTA;
        }

        /// <summary>
        /// Wider copy from the AbonadosDTO13 shape. It sets CODIGO but not CODINSTALACION, so the
        /// entity keeps its installation while taking the DTO's code. It also writes names, DNI,
        /// FORMAPAGO, the registration and withdrawal dates and MANDATO, none of which
        /// UpdateAbonados2 touches.
        /// </summary>
        public void UpdateDTO13(Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices.AbonadosDTO13 DTO, ref ABONADOS Entity)
        {
            Entity.CODIGO = DTO.CODIGO;
            Entity.APELLIDOS = DTO.APELLIDOS;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.DNI = DTO.DNI;
            Entity.EMAIL = DTO.EMAIL;
            Entity.FORMAPAGO = DTO.FORMAPAGO;
            Entity.FECNACIM = DTO.FECNACIM;
            Entity.FECMANDATO = DTO.FECMANDATO;
            Entity.FECALTA = DTO.FECALTA;
            Entity.FECBAJA = DTO.FECBAJA;
            Entity.CURSILLISTA = DTO.CURSILLISTA;
            Entity.FEC_MOD = DTO.FEC_MOD;
            Entity.MANDATO = DTO.MANDATO;
            Entity.FECALTARECIBOS = DTO.FECALTARECIBOS;
            Entity.IMP_DESCUENTO = DTO.IMP_DESCUENTO;
            Entity.TIPO_DOC = DTO.TIPO_DOC;
            Entity.CURSILLISTA = DTO.CURSILLISTA;
        }

        /// <summary>
        /// Writes FECNACIM alone; every other member, identifiers included, keeps its loaded value.
        /// Only this one DTO member is read, so the rest of the DTO may be left unfilled by the
        /// caller.
        /// </summary>
        public void UpdateAbonadoFecNac(Application.SQLResults.AbonadosDTO DTO, ref ABONADOS Entity)
        {
            Entity.FECNACIM = DTO.FECNACIM;
        }

        /// <summary>
        /// Single-column update of PAGADO_CAJA. It takes a full AbonadosDTO but reads only this
        /// member, so a DTO holding just the new value is enough.
        /// </summary>
        public void UpdatepagadoCaja(Application.SQLResults.AbonadosDTO DTO, ref ABONADOS Entity)
        {
            Entity.PAGADO_CAJA = DTO.PAGADO_CAJA;
        }

        /// <summary>
        /// Takes no DTO: it sets OBSERVACIONES to the literal "S" whatever it held before. Any
        /// previous text in that member is replaced, not appended to.
        /// </summary>
        public void UpdateObservaciones(ref ABONADOS Entity)
        {
            Entity.OBSERVACIONES = "S";
        }

        /// <summary>
        /// Sets EMAIL straight from the argument. There is no format check, and null or an empty
        /// string is stored as given.
        /// </summary>
        public void UpdateEmail(string Email, ref ABONADOS Entity)
        {
            Entity.EMAIL = Email;
        }

        /// <summary>
        /// FILENAME, FILESIZE and FOTO are assigned independently. FILESIZE is not computed from
        /// FOTO here, so it holds whatever size the DTO reports, even if that disagrees with the
        /// stored data.
        /// </summary>
        public void UpdateAbonadosfotos(Application.SQLResults.AbonadosfotosDTO DTO, ref ABONADOSFOTOS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.FILENAME = DTO.FILENAME;
            Entity.FILESIZE = DTO.FILESIZE;
            Entity.FOTO = DTO.FOTO;
            Entity.ENVIADO = DTO.ENVIADO;
        }

        /// <summary>
        /// Same column-for-column copy as UpdateAbonados for the shared columns. It does not assign
        /// NUMTARJETA, CADUCIDADTARJETA, NACIONALIDAD, FECHAADVERTENCIA, FECHABLOQUEO, TIPO_DOC,
        /// RESTO_DIRECCION or PAGADO_CAJA, so if the temporary entity has those members they keep
        /// whatever they held.
        /// </summary>
        public void UpdateAbonados_temp(Application.SQLResults.Abonados_tempDTO DTO, ref ABONADOS_TEMP Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.APELLIDOS = DTO.APELLIDOS;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.DIRECCION = DTO.DIRECCION;
            Entity.POBLACION = DTO.POBLACION;
            Entity.CODPOSTAL = DTO.CODPOSTAL;
            Entity.CODPROVINCIA = DTO.CODPROVINCIA;
            Entity.CODBANCO = DTO.CODBANCO;
            Entity.CODAGENCIA = DTO.CODAGENCIA;
            Entity.DC = DTO.DC;
            Entity.CUENTA = DTO.CUENTA;
            Entity.TELEFONO1 = DTO.TELEFONO1;
            Entity.TELEFONO2 = DTO.TELEFONO2;
            Entity.DNI = DTO.DNI;
            Entity.EMAIL = DTO.EMAIL;
            Entity.PROFESION = DTO.PROFESION;
            Entity.CODCUOTA = DTO.CODCUOTA;
            Entity.FORMAPAGO = DTO.FORMAPAGO;
            Entity.CODIGORELACION = DTO.CODIGORELACION;
            Entity.FECNACIM = DTO.FECNACIM;
            Entity.FECALTA = DTO.FECALTA;
            Entity.FECBAJA = DTO.FECBAJA;
            Entity.SEXO = DTO.SEXO;
            Entity.CURSILLISTA = DTO.CURSILLISTA;
            Entity.CODNIVEL = DTO.CODNIVEL;
            Entity.PLANTILLA = DTO.PLANTILLA;
            Entity.CODTARJETA = DTO.CODTARJETA;
            Entity.MODIFICADO = DTO.MODIFICADO;
            Entity.ENVIADO = DTO.ENVIADO;
            Entity.PUBLICIDAD = DTO.PUBLICIDAD;
            Entity.OBSERVACIONES = DTO.OBSERVACIONES;
            Entity.FEC_MOD = DTO.FEC_MOD;
            Entity.FECMODIF = DTO.FECMODIF;
            Entity.CODPROFESION = DTO.CODPROFESION;
            Entity.CLAVEPAIS = DTO.CLAVEPAIS;
            Entity.CODCONTROL = DTO.CODCONTROL;
            Entity.MANDATO = DTO.MANDATO;
            Entity.FECHAFIRMA = DTO.FECHAFIRMA;
            Entity.FECALTARECIBOS = DTO.FECALTARECIBOS;
            Entity.IMP_DESCUENTO = DTO.IMP_DESCUENTO;
            Entity.VALIDADO = DTO.VALIDADO;
            Entity.CODCONTROLIBAN = DTO.CODCONTROLIBAN;
            Entity.CUENTAIBAN = DTO.CUENTAIBAN;
            Entity.FECMANDATO = DTO.FECMANDATO;
            // The address detail members come last, in a different order from UpdateAbonados. The
            // order has no effect because each assignment reads only the DTO and writes one
            // member.
            Entity.NUMERO = DTO.NUMERO;
            Entity.PISO = DTO.PISO;
            Entity.PUERTA = DTO.PUERTA;
            Entity.TIPO_DIRECCION = DTO.TIPO_DIRECCION;
        }

        /// <summary>
        /// Writes only FECALTA, FECBAJA and MOTIVO. Unlike the two access methods that follow, it
        /// never writes an installation or code member, so the entity keeps whatever identifies it.
        /// </summary>
        public void UpdateAcceso_minusvalidos(Application.SQLResults.Acceso_minusvalidosDTO DTO, ref ACCESO_MINUSVALIDOS Entity)
        {
            Entity.FECALTA = DTO.FECALTA;
            Entity.FECBAJA = DTO.FECBAJA;
            Entity.MOTIVO = DTO.MOTIVO;
        }

        /// <summary>
        /// Copies the identifier pair, FECHA_ALTA and MOTIVO. UpdateAcceso_sin_huella below makes
        /// the same four assignments on its own entity type, so a change to this shared column set
        /// usually touches both methods.
        /// </summary>
        public void UpdateAcceso_simulado(Application.SQLResults.Acceso_simuladoDTO DTO, ref ACCESO_SIMULADO Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.FECHA_ALTA = DTO.FECHA_ALTA;
            Entity.MOTIVO = DTO.MOTIVO;
        }

        /// <summary>
        /// Same four assignments as UpdateAcceso_simulado, applied to its own entity type.
        /// </summary>
        public void UpdateAcceso_sin_huella(Application.SQLResults.Acceso_sin_huellaDTO DTO, ref ACCESO_SIN_HUELLA Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.FECHA_ALTA = DTO.FECHA_ALTA;
            Entity.MOTIVO = DTO.MOTIVO;
        }

        /// <summary>
        /// ID and IDACTIV are separate members, both copied from the DTO; neither is derived from
        /// the other here.
        /// </summary>
        public void UpdateActividades(Application.SQLResults.ActividadesDTO DTO, ref ACTIVIDADES Entity)
        {
            Entity.ID = DTO.ID;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.TIPO = DTO.TIPO;
            Entity.AREA = DTO.AREA;
            Entity.IDACTIV = DTO.IDACTIV;
        }

        /// <summary>
        /// All three assigned members, including both codes that make up the link, are replaced.
        /// The entity therefore becomes a copy of the DTO's CODCONCEPTO-to-CODAGRUPADO pairing, not
        /// an edit of one side of it.
        /// </summary>
        public void UpdateAgrupacion(Application.SQLResults.AgrupacionDTO DTO, ref AGRUPACION Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODCONCEPTO = DTO.CODCONCEPTO;
            Entity.CODAGRUPADO = DTO.CODAGRUPADO;
        }

        /// <summary>
        /// Same pattern as UpdateAgrupacion, with CODESTETICA in place of CODAGRUPADO.
        /// </summary>
        public void UpdateAgrupestetica(Application.SQLResults.AgrupesteticaDTO DTO, ref AGRUPESTETICA Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODCONCEPTO = DTO.CODCONCEPTO;
            Entity.CODESTETICA = DTO.CODESTETICA;
        }

        /// <summary>
        /// CANTIDAD, PRECIO and IMPORTE are copied separately, and IMPORTE is not recomputed from
        /// the other two. For example, a DTO with CANTIDAD 3, PRECIO 2 and IMPORTE 5 is stored
        /// exactly as 3, 2 and 5. FECHA and FECHAACTUAL also both come from the DTO.
        /// </summary>
        public void UpdateAlbaranescompra(Application.SQLResults.AlbaranescompraDTO DTO, ref ALBARANESCOMPRA Entity)
        {
            Entity.FECHA = DTO.FECHA;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODMATERIAL = DTO.CODMATERIAL;
            Entity.CODEMPRESA = DTO.CODEMPRESA;
            Entity.CANTIDAD = DTO.CANTIDAD;
            Entity.IMPORTE = DTO.IMPORTE;
            Entity.PRECIO = DTO.PRECIO;
            Entity.CODLIBRA = DTO.CODLIBRA;
            Entity.FECHAACTUAL = DTO.FECHAACTUAL;
        }

        /// <summary>
        /// Copies the account row as the DTO holds it, PASSWORD included. Any encoding of that
        /// value has to be applied to the DTO before the call, because nothing is transformed here.
        /// </summary>
        public void UpdateAlfresco_usuarios(Application.SQLResults.Alfresco_usuariosDTO DTO, ref ALFRESCO_USUARIOS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.APELLIDOS = DTO.APELLIDOS;
            Entity.DNI = DTO.DNI;
            Entity.EMAIL = DTO.EMAIL;
            Entity.USUARIO = DTO.USUARIO;
            Entity.PASSWORD = DTO.PASSWORD;
            Entity.CODPRODUCTOR = DTO.CODPRODUCTOR;
            Entity.ROL = DTO.ROL;
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.ALTA = DTO.ALTA;
        }

        /// <summary>
        /// DIFERENCIA and DIFERENCIA_BANCO are stored as the DTO carries them. Nothing here derives
        /// them from CAJAINICIAL, VENTAS, SALIDAS or TRASPASOS, so the caller must supply
        /// consistent figures.
        /// </summary>
        public void UpdateArqueoscajas(Application.SQLResults.ArqueoscajasDTO DTO, ref ARQUEOSCAJAS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODCAJA = DTO.CODCAJA;
            Entity.FECHA = DTO.FECHA;
            Entity.HORA = DTO.HORA;
            Entity.CAJAINICIAL = DTO.CAJAINICIAL;
            Entity.VENTAS = DTO.VENTAS;
            Entity.SALIDAS = DTO.SALIDAS;
            Entity.DIFERENCIA = DTO.DIFERENCIA;
            Entity.TRASPASOS = DTO.TRASPASOS;
            Entity.APUNTE = DTO.APUNTE;
            Entity.DIFERENCIA_BANCO = DTO.DIFERENCIA_BANCO;
        }

        /// <summary>
        /// Writes ASISTENCIA alone; every other member of the row, including whatever identifies
        /// it, stays as loaded.
        /// </summary>
        public void UpdateAsistencia_cursos(Application.SQLResults.Asistencia_cursosDTO DTO, ref ASISTENCIA_CURSOS Entity)
        {
            Entity.ASISTENCIA = DTO.ASISTENCIA;
        }

        /// <summary>
        /// Four plain assignments, the same set as UpdateBajas_entradas below, each on its own
        /// entity type.
        /// </summary>
        public void UpdateBajas_cursillistas(Application.SQLResults.Bajas_cursillistasDTO DTO, ref BAJAS_CURSILLISTAS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.FECBAJA = DTO.FECBAJA;
            Entity.NUEVA = DTO.NUEVA;
        }

        /// <summary>
        /// Mirror of UpdateBajas_cursillistas; NUEVA is copied as given, not set by this method.
        /// </summary>
        public void UpdateBajas_entradas(Application.SQLResults.Bajas_entradasDTO DTO, ref BAJAS_ENTRADAS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.FECBAJA = DTO.FECBAJA;
            Entity.NUEVA = DTO.NUEVA;
        }

        /// <summary>
        /// CODBANCO and CODBANCOTXT are both copied, with no conversion between them, so the DTO
        /// must already carry matching values if the two are meant to agree.
        /// </summary>
        public void UpdateBancos(Application.SQLResults.BancosDTO DTO, ref BANCOS Entity)
        {
            Entity.CODBANCO = DTO.CODBANCO;
            Entity.BANCO = DTO.BANCO;
            Entity.NIF = DTO.NIF;
            Entity.SWIFT = DTO.SWIFT;
            Entity.CODBANCOTXT = DTO.CODBANCOTXT;
            Entity.PAIS = DTO.PAIS;
        }

        /// <summary>
        /// BLOQUEADO and FECHA_DESBLOQUEO are copied independently. A DTO may set one without the
        /// other, and the entity will hold that combination unchanged.
        /// </summary>
        public void UpdateBloqueos(Application.SQLResults.BloqueosDTO DTO, ref BLOQUEOS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.ID_MOTIVO = DTO.ID_MOTIVO;
            Entity.BLOQUEADO = DTO.BLOQUEADO;
            Entity.FECHA_DESBLOQUEO = DTO.FECHA_DESBLOQUEO;
        }

        /// <summary>
        /// Two-member copy; both values, CODCONCEPTO included, are replaced.
        /// </summary>
        public void UpdateBloqueotoallas(Application.SQLResults.BloqueotoallasDTO DTO, ref BLOQUEOTOALLAS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODCONCEPTO = DTO.CODCONCEPTO;
        }

        /// <summary>
        /// Full CAJAS copy. UpdateCajas2 and UpdateCajas3 below take the same DTO type but write
        /// fewer columns, so the caller picks the method whose column set matches what actually
        /// changed.
        /// </summary>
        public void UpdateCajas(Application.SQLResults.CajasDTO DTO, ref CAJAS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODCAJA = DTO.CODCAJA;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.TERMINAL = DTO.TERMINAL;
            Entity.SALDO = DTO.SALDO;
            Entity.PREDETERMINADA = DTO.PREDETERMINADA;
            Entity.ULTFECHAARQUEO = DTO.ULTFECHAARQUEO;
            Entity.ULTHORAARQUEO = DTO.ULTHORAARQUEO;
            Entity.MAXSALDO = DTO.MAXSALDO;
            Entity.VISIBLE = DTO.VISIBLE;
        }

        /// <summary>
        /// Writes SALDO together with ULTFECHAARQUEO and ULTHORAARQUEO. DESCRIPCION, TERMINAL,
        /// MAXSALDO, PREDETERMINADA and VISIBLE stay as loaded.
        /// </summary>
        public void UpdateCajas2(Application.SQLResults.CajasDTO DTO, ref CAJAS Entity)
        {
            Entity.SALDO = DTO.SALDO;
            Entity.ULTFECHAARQUEO = DTO.ULTFECHAARQUEO;
            Entity.ULTHORAARQUEO = DTO.ULTHORAARQUEO;
        }

        /// <summary>
        /// Writes SALDO alone, leaving ULTFECHAARQUEO and ULTHORAARQUEO untouched, unlike
        /// UpdateCajas2. The value replaces the stored balance outright: a DTO holding 40 stores 40
        /// whatever the entity held.
        /// </summary>
        public void UpdateCajas3(Application.SQLResults.CajasDTO DTO, ref CAJAS Entity)
        {
            Entity.SALDO = DTO.SALDO;
        }

        /// <summary>
        /// ID and POS both come from the DTO, so the entity's position is not renumbered here.
        /// CODINSTALACION is written last, but order has no effect.
        /// </summary>
        public void UpdateCaptura_datos_miembros(Application.SQLResults.Captura_datos_miembrosDTO DTO, ref CAPTURA_DATOS_MIEMBROS Entity)
        {
            Entity.ID = DTO.ID;
            Entity.POS = DTO.POS;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.APELLIDOS = DTO.APELLIDOS;
            Entity.DNI = DTO.DNI;
            Entity.CODIGO = DTO.CODIGO;
            Entity.FECHANACIMIENTO = DTO.FECHANACIMIENTO;
            Entity.SEXO = DTO.SEXO;
            Entity.CODCUOTA = DTO.CODCUOTA;
            Entity.FECHA_CANCELACION = DTO.FECHA_CANCELACION;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
        }

        /// <summary>
        /// Two-member copy of ID and FECHAENVIO.
        /// </summary>
        public void UpdateCaptura_datos_subidos(Application.SQLResults.Captura_datos_subidosDTO DTO, ref CAPTURA_DATOS_SUBIDOS Entity)
        {
            Entity.ID = DTO.ID;
            Entity.FECHAENVIO = DTO.FECHAENVIO;
        }

        /// <summary>
        /// Long straight copy of the captured holder record. The account members (CODBANCO,
        /// CODAGENCIA, CUENTA, CUENTA1, CLAVEPAIS, CODCONTROL), the card members and FORMAPAGO are
        /// taken as given, with no cross-check between them. UpdateTemp_actualizar copies the same
        /// list minus NUMTARJETA, CADUCIDADTARJETA and FORMAPAGO.
        /// </summary>
        public void UpdateCaptura_datos_titular(Application.SQLResults.Captura_datos_titularDTO DTO, ref CAPTURA_DATOS_TITULAR Entity)
        {
            Entity.ID = DTO.ID;
            Entity.FECHAREP = DTO.FECHAREP;
            Entity.FECHA_APLICACION = DTO.FECHA_APLICACION;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.NUMTICKET = DTO.NUMTICKET;
            Entity.TIPO = DTO.TIPO;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.APELLIDOS = DTO.APELLIDOS;
            Entity.DNI = DTO.DNI;
            Entity.FECHANACIMIENTO = DTO.FECHANACIMIENTO;
            Entity.DIRECCION = DTO.DIRECCION;
            Entity.CODPOSTAL = DTO.CODPOSTAL;
            Entity.POBLACION = DTO.POBLACION;
            Entity.TELEFONO1 = DTO.TELEFONO1;
            Entity.EMAIL = DTO.EMAIL;
            Entity.CODCUOTA = DTO.CODCUOTA;
            Entity.CODBANCO = DTO.CODBANCO;
            Entity.CODAGENCIA = DTO.CODAGENCIA;
            Entity.DC = DTO.DC;
            Entity.CUENTA = DTO.CUENTA;
            Entity.SEXO = DTO.SEXO;
            Entity.CLAVEPAIS = DTO.CLAVEPAIS;
            Entity.CODCONTROL = DTO.CODCONTROL;
            Entity.TELEFONO2 = DTO.TELEFONO2;
            Entity.PUBLICIDAD = DTO.PUBLICIDAD;
            // INSCRITO, ALTABAJA and FECHA_CANCELACION are plain copies; no state transition is
            // checked or enforced here.
            Entity.INSCRITO = DTO.INSCRITO;
            Entity.MOTIVO = DTO.MOTIVO;
            Entity.CODPROFESION = DTO.CODPROFESION;
            Entity.ALTABAJA = DTO.ALTABAJA;
            Entity.FECHA_CANCELACION = DTO.FECHA_CANCELACION;
            Entity.CODIGORELACION = DTO.CODIGORELACION;
            Entity.SNUEVACUOTA = DTO.SNUEVACUOTA;
            Entity.VISIBLE = DTO.VISIBLE;
            Entity.CODPROMOCION = DTO.CODPROMOCION;
            Entity.CUENTA1 = DTO.CUENTA1;
            Entity.CC = DTO.CC;
            Entity.NUMTARJETA = DTO.NUMTARJETA;
            Entity.CADUCIDADTARJETA = DTO.CADUCIDADTARJETA;
            Entity.FORMAPAGO = DTO.FORMAPAGO;
        }

        /// <summary>
        /// Same six assignments as UpdateTemp_captura_firmas_subidos further down, each applied to
        /// its own entity type.
        /// </summary>
        public void UpdateCaptura_firmas_subidos(Application.SQLResults.Captura_firmas_subidosDTO DTO, ref CAPTURA_FIRMAS_SUBIDOS Entity)
        {
            Entity.ID = DTO.ID;
            Entity.FECHAIMPRESION = DTO.FECHAIMPRESION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.FECHAFIRMA = DTO.FECHAFIRMA;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.TIPO = DTO.TIPO;
        }

        /// <summary>
        /// Four plain assignments; MODIFICADO is taken from the DTO, not set by this method.
        /// </summary>
        public void UpdateCargardevueltos(Application.SQLResults.CargardevueltosDTO DTO, ref CARGARDEVUELTOS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.FECHA = DTO.FECHA;
            Entity.MODIFICADO = DTO.MODIFICADO;
        }

        /// <summary>
        /// PRECIO and TIPOIVA are stored side by side. No tax is applied to the price here, so a
        /// DTO price is stored exactly as given.
        /// </summary>
        public void UpdateCargos(Application.SQLResults.CargosDTO DTO, ref CARGOS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODCARGO = DTO.CODCARGO;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.PRECIO = DTO.PRECIO;
            Entity.TAQUILLA = DTO.TAQUILLA;
            Entity.TIPOIVA = DTO.TIPOIVA;
            Entity.CODCONCEPTO = DTO.CODCONCEPTO;
            Entity.CODEMPRESA = DTO.CODEMPRESA;
        }

        /// <summary>
        /// NOMBRE and APELLIDOS are copied into this row rather than looked up. A later change to a
        /// member's name does not reach existing rows through this method.
        /// </summary>
        public void UpdateCarnets(Application.SQLResults.CarnetsDTO DTO, ref CARNETS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.CODSESION = DTO.CODSESION;
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.GRABACION = DTO.GRABACION;
            Entity.TEXTO = DTO.TEXTO;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.APELLIDOS = DTO.APELLIDOS;
        }

        /// <summary>
        /// Code plus its ES and PT values. UpdateClasificacion_incidencia, UpdateLesion_incidencia,
        /// UpdateLugar_incidencia and UpdateTipo_incidencia follow the same three-member pattern
        /// with their own code member.
        /// </summary>
        public void UpdateCausa_incidencia(Application.SQLResults.Causa_incidenciaDTO DTO, ref CAUSA_INCIDENCIA Entity)
        {
            Entity.CODCAUSA = DTO.CODCAUSA;
            Entity.ES = DTO.ES;
            Entity.PT = DTO.PT;
        }

        /// <summary>
        /// Two-member copy of CENTROCOSTE and NOMBRE.
        /// </summary>
        public void UpdateCentroscoste(Application.SQLResults.CentroscosteDTO DTO, ref CENTROSCOSTE Entity)
        {
            Entity.CENTROCOSTE = DTO.CENTROCOSTE;
            Entity.NOMBRE = DTO.NOMBRE;
        }

        /// <summary>
        /// EMAIL and EMAILTITULAR are separate members and both come from the DTO. Neither falls
        /// back to the other when one is null or empty.
        /// </summary>
        public void UpdateEvdevik_titular(Application.SQLResults.Evdevik_titularDTO DTO, ref EVDEVIK_TITULAR Entity)
        {
            Entity.CODSUPERA = DTO.CODSUPERA;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.CODCUOTA = DTO.CODCUOTA;
            Entity.CODIGORELACION = DTO.CODIGORELACION;
            Entity.NUMTARJETA = DTO.NUMTARJETA;
            Entity.CADUCIDADTARJETA = DTO.CADUCIDADTARJETA;
            Entity.CUENTAIBAN = DTO.CUENTAIBAN;
            Entity.CODCONTROL = DTO.CODCONTROL;
            Entity.CLAVEPAIS = DTO.CLAVEPAIS;
            Entity.EMAIL = DTO.EMAIL;
            Entity.EMAILTITULAR = DTO.EMAILTITULAR;
        }

        /// <summary>
        /// Same three-member shape as UpdateCausa_incidencia, keyed by CODCLASIFICACION.
        /// </summary>
        public void UpdateClasificacion_incidencia(Application.SQLResults.Clasificacion_incidenciaDTO DTO, ref CLASIFICACION_INCIDENCIA Entity)
        {
            Entity.CODCLASIFICACION = DTO.CODCLASIFICACION;
            Entity.ES = DTO.ES;
            Entity.PT = DTO.PT;
        }

        /// <summary>
        /// Copies CODESTETICA1, DESCRIPCION and IMPORTE as given.
        /// </summary>
        public void UpdateCodestetica(Application.SQLResults.CodesteticaDTO DTO, ref CODESTETICA Entity)
        {
            Entity.CODESTETICA1 = DTO.CODESTETICA1;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.IMPORTE = DTO.IMPORTE;
        }

        /// <summary>
        /// FECHA_INSERCION is taken from the DTO rather than stamped with the current time, so an
        /// update keeps whatever insertion date the caller passes. Several other methods below,
        /// such as UpdateMotivos_bajas_abonados and UpdateResumencentros, treat their
        /// FECHA_INSERCION the same way.
        /// </summary>
        public void UpdateCodigos_facturacion(Application.SQLResults.Codigos_facturacionDTO DTO, ref CODIGOS_FACTURACION Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.CODIGO_FACTURACION = DTO.CODIGO_FACTURACION;
            Entity.MOTIVO = DTO.MOTIVO;
            Entity.FECHA_INSERCION = DTO.FECHA_INSERCION;
        }

        /// <summary>
        /// Two-member lookup copy of CODPOSTAL and DESCRIPCION.
        /// </summary>
        public void UpdateCodigos_postales(Application.SQLResults.Codigos_postalesDTO DTO, ref CODIGOS_POSTALES Entity)
        {
            Entity.CODPOSTAL = DTO.CODPOSTAL;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
        }

        /// <summary>
        /// CODMOTIVO, DESCRIPCION and GRUPO are all replaced from the DTO.
        /// </summary>
        public void UpdateCod_motivos_bajas(Application.SQLResults.Cod_motivos_bajasDTO DTO, ref COD_MOTIVOS_BAJAS Entity)
        {
            Entity.CODMOTIVO = DTO.CODMOTIVO;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.GRUPO = DTO.GRUPO;
        }

        /// <summary>
        /// Both COD_DISTRITO and COD_CONCELHO are copied, so this can re-parent a row under a
        /// different COD_DISTRITO if the DTO says so.
        /// </summary>
        public void UpdateConcelhos_pt(Application.SQLResults.Concelhos_ptDTO DTO, ref CONCELHOS_PT Entity)
        {
            Entity.COD_DISTRITO = DTO.COD_DISTRITO;
            Entity.COD_CONCELHO = DTO.COD_CONCELHO;
            Entity.NOMBRE_CONCELHO = DTO.NOMBRE_CONCELHO;
        }

        /// <summary>
        /// OCULTO_ and VISIBLE are independent members, each copied as given. Nothing here keeps
        /// them consistent with each other.
        /// </summary>
        public void UpdateConceptos(Application.SQLResults.ConceptosDTO DTO, ref CONCEPTOS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODCONCEPTO = DTO.CODCONCEPTO;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.PRECIO = DTO.PRECIO;
            Entity.CODEMPRESA = DTO.CODEMPRESA;
            Entity.CODDEPARTAMENTO = DTO.CODDEPARTAMENTO;
            Entity.TIPOIVA = DTO.TIPOIVA;
            Entity.CENTROCOSTE = DTO.CENTROCOSTE;
            Entity.OCULTO_ = DTO.OCULTO_;
            Entity.VISIBLE = DTO.VISIBLE;
            Entity.PROMOCION = DTO.PROMOCION;
            // MINUTOS and PROMOCION are plain copies; no minute balance elsewhere is adjusted by
            // this method.
            Entity.MINUTOS = DTO.MINUTOS;
        }

        /// <summary>
        /// Four-identifier mapping row; all four values, including those that make up the link,
        /// come from the DTO.
        /// </summary>
        public void UpdateConceptoslibra(Application.SQLResults.ConceptoslibraDTO DTO, ref CONCEPTOSLIBRA Entity)
        {
            Entity.INSTALACION_ID = DTO.INSTALACION_ID;
            Entity.EMPRESA_ID = DTO.EMPRESA_ID;
            Entity.CONCEPTO_ID = DTO.CONCEPTO_ID;
            Entity.CONCEPTO_INST = DTO.CONCEPTO_INST;
        }

        /// <summary>
        /// Same three assignments as UpdateConceptosrapidoscompra below, each applied to its own
        /// entity type.
        /// </summary>
        public void UpdateConceptosrapidos(Application.SQLResults.ConceptosrapidosDTO DTO, ref CONCEPTOSRAPIDOS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODBOTON = DTO.CODBOTON;
            Entity.CODCONCEPTO = DTO.CODCONCEPTO;
        }

        /// <summary>
        /// Mirror of UpdateConceptosrapidos.
        /// </summary>
        public void UpdateConceptosrapidoscompra(Application.SQLResults.ConceptosrapidoscompraDTO DTO, ref CONCEPTOSRAPIDOSCOMPRA Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODBOTON = DTO.CODBOTON;
            Entity.CODCONCEPTO = DTO.CODCONCEPTO;
        }

        /// <summary>
        /// Writes only NOMBRE and IMPORTE; any other members of the DTO are not read, so
        /// identifiers on the entity stay as loaded.
        /// </summary>
        public void UpdateConceptosEmprInst(Application.SQLResults.SID_CONCEPTOS_EMPR_INSTDTO DTO, ref SID_CONCEPTOS_EMPR_INST Entity)
        {
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.IMPORTE = DTO.IMPORTE;
        }

        /// <summary>
        /// Three-member copy; all three, CODCONCEPTO included, are replaced.
        /// </summary>
        public void UpdateConceptos_sin_limite(Application.SQLResults.Conceptos_sin_limiteDTO DTO, ref CONCEPTOS_SIN_LIMITE Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODCONCEPTO = DTO.CODCONCEPTO;
            Entity.CODEMPRESA = DTO.CODEMPRESA;
        }

        /// <summary>
        /// Copies each counter member one to one, with no total computed from them here. Any sum
        /// across the EFECTIVO and ROLLITOS members is left to other code. TIPO, CODCAJA and
        /// RETIRADAS come last but are ordinary assignments.
        /// </summary>
        public void UpdateContadordinero(Application.SQLResults.ContadordineroDTO DTO, ref CONTADORDINERO Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.APUNTE = DTO.APUNTE;
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.FECHA = DTO.FECHA;
            Entity.HORA = DTO.HORA;
            Entity.EFECTIVO001 = DTO.EFECTIVO001;
            Entity.EFECTIVO002 = DTO.EFECTIVO002;
            Entity.EFECTIVO005 = DTO.EFECTIVO005;
            Entity.EFECTIVO010 = DTO.EFECTIVO010;
            Entity.EFECTIVO020 = DTO.EFECTIVO020;
            Entity.EFECTIVO050 = DTO.EFECTIVO050;
            Entity.EFECTIVO1 = DTO.EFECTIVO1;
            Entity.EFECTIVO2 = DTO.EFECTIVO2;
            Entity.EFECTIVO5 = DTO.EFECTIVO5;
            Entity.EFECTIVO10 = DTO.EFECTIVO10;
            Entity.EFECTIVO20 = DTO.EFECTIVO20;
            Entity.EFECTIVO50 = DTO.EFECTIVO50;
            Entity.EFECTIVO100 = DTO.EFECTIVO100;
            Entity.EFECTIVO200 = DTO.EFECTIVO200;
            Entity.EFECTIVO500 = DTO.EFECTIVO500;
            Entity.ROLLITOS001 = DTO.ROLLITOS001;
            Entity.ROLLITOS002 = DTO.ROLLITOS002;
            Entity.ROLLITOS005 = DTO.ROLLITOS005;
            Entity.ROLLITOS010 = DTO.ROLLITOS010;
            Entity.ROLLITOS020 = DTO.ROLLITOS020;
            Entity.ROLLITOS050 = DTO.ROLLITOS050;
            Entity.ROLLITOS1 = DTO.ROLLITOS1;
            Entity.ROLLITOS2 = DTO.ROLLITOS2;
            Entity.TIPO = DTO.TIPO;
            Entity.CODCAJA = DTO.CODCAJA;
            Entity.RETIRADAS = DTO.RETIRADAS;
        }

        /// <summary>
        /// BLANCO_NEGRO and COLOR are copied as absolute values from the DTO. No difference from an
        /// earlier reading is computed here, and FECHA_INSERCION also comes from the DTO.
        /// </summary>
        public void UpdateContadores_impresion(Application.SQLResults.Contadores_impresionDTO DTO, ref CONTADORES_IMPRESION Entity)
        {
            Entity.FECHA = DTO.FECHA;
            Entity.BLANCO_NEGRO = DTO.BLANCO_NEGRO;
            Entity.COLOR = DTO.COLOR;
            Entity.ID_MAQUINA = DTO.ID_MAQUINA;
            Entity.NUMERO_SERIE = DTO.NUMERO_SERIE;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.FECHA_INSERCION = DTO.FECHA_INSERCION;
        }

        /// <summary>
        /// Two-member mapping: both sides of the pairing are replaced.
        /// </summary>
        public void UpdateConvenio_libra_horarios(Application.SQLResults.Convenio_libra_horariosDTO DTO, ref CONVENIO_LIBRA_HORARIOS Entity)
        {
            Entity.CONVENIO_ID_HORARIOS = DTO.CONVENIO_ID_HORARIOS;
            Entity.CONVENIO_ID_LIBRA = DTO.CONVENIO_ID_LIBRA;
        }

        /// <summary>
        /// CODINSTALACION and BANCOID are both rewritten, so this changes which account the
        /// installation row refers to.
        /// </summary>
        public void UpdateCtasbancoinstalacion(Application.SQLResults.CtasbancoinstalacionDTO DTO, ref CTASBANCOINSTALACION Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.BANCOID = DTO.BANCOID;
        }

        /// <summary>
        /// The split account members and CODCONTROL and CODPAIS are each copied on their own, with
        /// no check that they form a consistent account.
        /// </summary>
        public void UpdateCuentasbancarias(Application.SQLResults.CuentasbancariasDTO DTO, ref CUENTASBANCARIAS Entity)
        {
            Entity.BANCOID = DTO.BANCOID;
            Entity.CODBANCO = DTO.CODBANCO;
            Entity.CODAGENCIA = DTO.CODAGENCIA;
            Entity.DC = DTO.DC;
            Entity.CUENTA = DTO.CUENTA;
            Entity.ENVIADO = DTO.ENVIADO;
            Entity.CODEMPRESA = DTO.CODEMPRESA;
            Entity.CODCONTROL = DTO.CODCONTROL;
            Entity.CODPAIS = DTO.CODPAIS;
        }

        /// <summary>
        /// Copies the fee's identifiers, DESCRIPCION, IMPORTE, IMPORTE_REMESA and all four
        /// HORAINICIO/HORAFIN pairs from the Cuotas2DTO shape. The remaining fee members, such as
        /// TIPO, EDADDESDE, WEB and MIEMBROSMAX, stay as loaded.
        /// </summary>
        public void UpdateCuotasHoras(Application.SQLResults.AARelacionadosDTO.QuerysCuotasServices.Cuotas2DTO DTO, ref CUOTAS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODCUOTA = DTO.CODCUOTA;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.IMPORTE = DTO.IMPORTE;
            Entity.HORAINICIO1 = DTO.HORAINICIO1;
            Entity.HORAFIN1 = DTO.HORAFIN1;
            Entity.HORAINICIO2 = DTO.HORAINICIO2;
            Entity.HORAFIN2 = DTO.HORAFIN2;
            Entity.HORAINICIO3 = DTO.HORAINICIO3;
            Entity.HORAFIN3 = DTO.HORAFIN3;
            Entity.IMPORTE_REMESA = DTO.IMPORTE_REMESA;
            Entity.HORAINICIO4 = DTO.HORAINICIO4;
            Entity.HORAFIN4 = DTO.HORAFIN4;
        }

        /// <summary>
        /// Full fee copy from CuotasDTO: 28 assignments covering the hour slots, limits,
        /// descriptive members and enrolment concept. The Cuotas2DTO-based methods cover only part
        /// of this set.
        /// </summary>
        public void UpdateCuotas(Application.SQLResults.CuotasDTO DTO, ref CUOTAS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODCUOTA = DTO.CODCUOTA;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.IMPORTE = DTO.IMPORTE;
            Entity.HORAINICIO1 = DTO.HORAINICIO1;
            Entity.HORAFIN1 = DTO.HORAFIN1;
            Entity.HORAINICIO2 = DTO.HORAINICIO2;
            Entity.HORAFIN2 = DTO.HORAFIN2;
            Entity.HORAINICIO3 = DTO.HORAINICIO3;
            Entity.HORAFIN3 = DTO.HORAFIN3;
            // TIPO through DESCRIPCION_REMESA, apart from IMPORTE_REMESA and the fourth hour pair,
            // are written only by this method within the class.
            Entity.TIPO = DTO.TIPO;
            Entity.EDADDESDE = DTO.EDADDESDE;
            Entity.EDADHASTA = DTO.EDADHASTA;
            Entity.WEB = DTO.WEB;
            Entity.CUOTA_EQUIV = DTO.CUOTA_EQUIV;
            Entity.NUMACCESOS_MTO = DTO.NUMACCESOS_MTO;
            Entity.NUMACCESOS_BONO = DTO.NUMACCESOS_BONO;
            Entity.DESCRIPCION2 = DTO.DESCRIPCION2;
            Entity.MIEMBROSMAX = DTO.MIEMBROSMAX;
            Entity.EXPLICACION = DTO.EXPLICACION;
            Entity.IMAGEN = DTO.IMAGEN;
            Entity.NUMERO = DTO.NUMERO;
            Entity.CONCEPTO_MATRICULA = DTO.CONCEPTO_MATRICULA;
            Entity.MATRICULA_IMPORTE = DTO.MATRICULA_IMPORTE;
            Entity.IMPORTE_REMESA = DTO.IMPORTE_REMESA;
            Entity.HORAINICIO4 = DTO.HORAINICIO4;
            Entity.HORAFIN4 = DTO.HORAFIN4;
            Entity.DESCRIPCION_REMESA = DTO.DESCRIPCION_REMESA;
        }

        /// <summary>
        /// Reads only CODINSTALACION, CODCUOTA, DESCRIPCION, IMPORTE and IMPORTE_REMESA from the
        /// DTO. The hour members that follow are given their own current values, so the stored
        /// timetable is left as it was. Use UpdateCuotasHoras when the DTO's hour slots should be
        /// applied.
        /// </summary>
        public void UpdateCuotas2(Application.SQLResults.AARelacionadosDTO.QuerysCuotasServices.Cuotas2DTO DTO, ref CUOTAS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODCUOTA = DTO.CODCUOTA;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.IMPORTE = DTO.IMPORTE;
            Entity.IMPORTE_REMESA = DTO.IMPORTE_REMESA;
            Entity.HORAINICIO1 = Entity.HORAINICIO1;
            Entity.HORAFIN1 = Entity.HORAFIN1;
            Entity.HORAINICIO2 = Entity.HORAINICIO2;
            Entity.HORAFIN2 = Entity.HORAFIN2;
            Entity.HORAINICIO3 = Entity.HORAINICIO3;
            Entity.HORAFIN3 = Entity.HORAFIN3;
            Entity.HORAINICIO4 = Entity.HORAINICIO4;
            Entity.HORAFIN4 = Entity.HORAFIN4;
        }


        /// <summary>
        /// Two-member copy of CUOTA_EQUIV and DESCRIPCION.
        /// </summary>
        public void UpdateCuotas_equivalentes(Application.SQLResults.Cuotas_equivalentesDTO DTO, ref CUOTAS_EQUIVALENTES Entity)
        {
            Entity.CUOTA_EQUIV = DTO.CUOTA_EQUIV;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
        }

        /// <summary>
        /// Enrolment row copy with 17 assignments. UpdateCursos_abril, UpdateCursos_mayo and
        /// UpdateRemesacursos make the same assignments, and UpdateMovtoscursos makes them minus
        /// ENVIADO, so a change to this column set usually means editing all five.
        /// </summary>
        public void UpdateCursos3t(Application.SQLResults.Cursos3tDTO DTO, ref CURSOS3T Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODCURSO = DTO.CODCURSO;
            Entity.CODIGO = DTO.CODIGO;
            Entity.FORMAPAGO = DTO.FORMAPAGO;
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.COBRADO = DTO.COBRADO;
            // COBRADO, FECHACOBRO, RECIBO and TICKET are copied independently; nothing here
            // requires FECHACOBRO to be set when COBRADO says the item is paid.
            Entity.FECHACOBRO = DTO.FECHACOBRO;
            Entity.IMPORTE = DTO.IMPORTE;
            Entity.RECIBO = DTO.RECIBO;
            Entity.TICKET = DTO.TICKET;
            Entity.ENVIADO = DTO.ENVIADO;
            Entity.FECHAINSCRIP = DTO.FECHAINSCRIP;
            Entity.CODINSTALACIONCURSILLISTA = DTO.CODINSTALACIONCURSILLISTA;
            Entity.FECHAAVISOFALTA = DTO.FECHAAVISOFALTA;
            // CONTADORFALTAS is replaced, not incremented. A DTO holding 3 stores 3 whatever count
            // the entity had.
            Entity.CONTADORFALTAS = DTO.CONTADORFALTAS;
            Entity.TIPO = DTO.TIPO;
            Entity.RENOVACION_AUTOMATICA = DTO.RENOVACION_AUTOMATICA;
        }

        /// <summary>
        /// Course definition copy for its own course table. It matches UpdateCursos below except
        /// that it writes ENVIADO and never WEB.
        /// </summary>
        public void UpdateCursos_2017_2018(Application.SQLResults.Cursos_2017_2018DTO DTO, ref CURSOS_2017_2018 Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODCURSO = DTO.CODCURSO;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.FECINICIO = DTO.FECINICIO;
            Entity.FECFIN = DTO.FECFIN;
            Entity.PLAZAS = DTO.PLAZAS;
            Entity.IMPORTEAB = DTO.IMPORTEAB;
            Entity.IMPORTECU = DTO.IMPORTECU;
            Entity.CODMONITOR = DTO.CODMONITOR;
            // Seven HORAINICIO/HORAFIN pairs are copied one by one, with no ordering check within
            // a pair.
            Entity.HORAINICIO1 = DTO.HORAINICIO1;
            Entity.HORAFIN1 = DTO.HORAFIN1;
            Entity.HORAINICIO2 = DTO.HORAINICIO2;
            Entity.HORAFIN2 = DTO.HORAFIN2;
            Entity.HORAINICIO3 = DTO.HORAINICIO3;
            Entity.HORAFIN3 = DTO.HORAFIN3;
            Entity.HORAINICIO4 = DTO.HORAINICIO4;
            Entity.HORAFIN4 = DTO.HORAFIN4;
            Entity.HORAINICIO5 = DTO.HORAINICIO5;
            Entity.HORAFIN5 = DTO.HORAFIN5;
            Entity.HORAINICIO6 = DTO.HORAINICIO6;
            Entity.HORAFIN6 = DTO.HORAFIN6;
            Entity.HORAINICIO7 = DTO.HORAINICIO7;
            Entity.HORAFIN7 = DTO.HORAFIN7;
            Entity.CODNIVEL = DTO.CODNIVEL;
            Entity.PAGOUNICO = DTO.PAGOUNICO;
            Entity.CPTOABONADO = DTO.CPTOABONADO;
            Entity.CPTOCURSILLISTA = DTO.CPTOCURSILLISTA;
            Entity.FORMAPAGO = DTO.FORMAPAGO;
            Entity.CODEMPRESA = DTO.CODEMPRESA;
            Entity.ENVIADO = DTO.ENVIADO;
            Entity.BLOQUEADO = DTO.BLOQUEADO;
            Entity.TIPO = DTO.TIPO;
            Entity.PRORRATEADO = DTO.PRORRATEADO;
            // The eight FECAPER and FECCIERRE members are copied independently, with no ordering
            // check between any opening and closing dates.
            Entity.FECAPERCURSILLISTASOCIO = DTO.FECAPERCURSILLISTASOCIO;
            Entity.FECAPERCURSILLISTANOSOCIO = DTO.FECAPERCURSILLISTANOSOCIO;
            Entity.FECAPERNOCURSILLISTASOCIO = DTO.FECAPERNOCURSILLISTASOCIO;
            Entity.FECAPERNOCURSILLISTANOSOCIO = DTO.FECAPERNOCURSILLISTANOSOCIO;
            Entity.FECCIERRECURSILLISTASOCIO = DTO.FECCIERRECURSILLISTASOCIO;
            Entity.FECCIERRECURSILLISTANOSOCIO = DTO.FECCIERRECURSILLISTANOSOCIO;
            Entity.FECCIERRENOCURSILLISTASOCIO = DTO.FECCIERRENOCURSILLISTASOCIO;
            Entity.FECCIERRENOCURSILLISTANOSOCIO = DTO.FECCIERRENOCURSILLISTANOSOCIO;
            Entity.FECAVISO = DTO.FECAVISO;
            Entity.RENOVABLE = DTO.RENOVABLE;
        }

        /// <summary>
        /// Course definition copy that writes WEB but not ENVIADO, so the entity's ENVIADO, if it
        /// has one, survives this update unchanged.
        /// </summary>
        public void UpdateCursos(Application.SQLResults.CursosDTO DTO, ref CURSOS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODCURSO = DTO.CODCURSO;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.FECINICIO = DTO.FECINICIO;
            Entity.FECFIN = DTO.FECFIN;
            Entity.PLAZAS = DTO.PLAZAS;
            Entity.IMPORTEAB = DTO.IMPORTEAB;
            Entity.IMPORTECU = DTO.IMPORTECU;
            Entity.CODMONITOR = DTO.CODMONITOR;
            Entity.HORAINICIO1 = DTO.HORAINICIO1;
            Entity.HORAFIN1 = DTO.HORAFIN1;
            Entity.HORAINICIO2 = DTO.HORAINICIO2;
            Entity.HORAFIN2 = DTO.HORAFIN2;
            Entity.HORAINICIO3 = DTO.HORAINICIO3;
            Entity.HORAFIN3 = DTO.HORAFIN3;
            Entity.HORAINICIO4 = DTO.HORAINICIO4;
            Entity.HORAFIN4 = DTO.HORAFIN4;
            Entity.HORAINICIO5 = DTO.HORAINICIO5;
            Entity.HORAFIN5 = DTO.HORAFIN5;
            Entity.HORAINICIO6 = DTO.HORAINICIO6;
            Entity.HORAFIN6 = DTO.HORAFIN6;
            Entity.HORAINICIO7 = DTO.HORAINICIO7;
            Entity.HORAFIN7 = DTO.HORAFIN7;
            // CODNIVEL, PAGOUNICO and the two CPTO members are replaced as given; nothing here
            // checks that the referenced level or concepts exist.
            Entity.CODNIVEL = DTO.CODNIVEL;
            Entity.PAGOUNICO = DTO.PAGOUNICO;
            Entity.CPTOABONADO = DTO.CPTOABONADO;
            Entity.CPTOCURSILLISTA = DTO.CPTOCURSILLISTA;
            Entity.FORMAPAGO = DTO.FORMAPAGO;
            Entity.CODEMPRESA = DTO.CODEMPRESA;
            Entity.BLOQUEADO = DTO.BLOQUEADO;
            Entity.TIPO = DTO.TIPO;
            Entity.PRORRATEADO = DTO.PRORRATEADO;
            Entity.FECAPERCURSILLISTASOCIO = DTO.FECAPERCURSILLISTASOCIO;
            Entity.FECAPERCURSILLISTANOSOCIO = DTO.FECAPERCURSILLISTANOSOCIO;
            Entity.FECAPERNOCURSILLISTASOCIO = DTO.FECAPERNOCURSILLISTASOCIO;
            Entity.FECAPERNOCURSILLISTANOSOCIO = DTO.FECAPERNOCURSILLISTANOSOCIO;
            Entity.FECCIERRECURSILLISTASOCIO = DTO.FECCIERRECURSILLISTASOCIO;
            Entity.FECCIERRECURSILLISTANOSOCIO = DTO.FECCIERRECURSILLISTANOSOCIO;
            Entity.FECCIERRENOCURSILLISTASOCIO = DTO.FECCIERRENOCURSILLISTASOCIO;
            Entity.FECCIERRENOCURSILLISTANOSOCIO = DTO.FECCIERRENOCURSILLISTANOSOCIO;
            Entity.FECAVISO = DTO.FECAVISO;
            Entity.RENOVABLE = DTO.RENOVABLE;
            Entity.WEB = DTO.WEB;
        }

        /// <summary>
        /// Same 17 enrolment assignments as UpdateCursos3t, applied to its own entity type.
        /// </summary>
        public void UpdateCursos_abril(Application.SQLResults.Cursos_abrilDTO DTO, ref CURSOS_ABRIL Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODCURSO = DTO.CODCURSO;
            Entity.CODIGO = DTO.CODIGO;
            Entity.FORMAPAGO = DTO.FORMAPAGO;
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.COBRADO = DTO.COBRADO;
            Entity.FECHACOBRO = DTO.FECHACOBRO;
            Entity.IMPORTE = DTO.IMPORTE;
            Entity.RECIBO = DTO.RECIBO;
            Entity.TICKET = DTO.TICKET;
            Entity.ENVIADO = DTO.ENVIADO;
            Entity.FECHAINSCRIP = DTO.FECHAINSCRIP;
            Entity.CODINSTALACIONCURSILLISTA = DTO.CODINSTALACIONCURSILLISTA;
            Entity.FECHAAVISOFALTA = DTO.FECHAAVISOFALTA;
            Entity.CONTADORFALTAS = DTO.CONTADORFALTAS;
            Entity.TIPO = DTO.TIPO;
            Entity.RENOVACION_AUTOMATICA = DTO.RENOVACION_AUTOMATICA;
        }

        /// <summary>
        /// Four plain assignments; POSICION is taken from the DTO, not recalculated.
        /// </summary>
        public void UpdateCursos_cifras(Application.SQLResults.Cursos_cifrasDTO DTO, ref CURSOS_CIFRAS Entity)
        {
            Entity.POSICION = DTO.POSICION;
            Entity.CATEGORIA = DTO.CATEGORIA;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.VALORES = DTO.VALORES;
        }

        /// <summary>
        /// Same 17 enrolment assignments as UpdateCursos3t and UpdateCursos_abril.
        /// </summary>
        public void UpdateCursos_mayo(Application.SQLResults.Cursos_mayoDTO DTO, ref CURSOS_MAYO Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODCURSO = DTO.CODCURSO;
            Entity.CODIGO = DTO.CODIGO;
            Entity.FORMAPAGO = DTO.FORMAPAGO;
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.COBRADO = DTO.COBRADO;
            Entity.FECHACOBRO = DTO.FECHACOBRO;
            Entity.IMPORTE = DTO.IMPORTE;
            Entity.RECIBO = DTO.RECIBO;
            Entity.TICKET = DTO.TICKET;
            Entity.ENVIADO = DTO.ENVIADO;
            Entity.FECHAINSCRIP = DTO.FECHAINSCRIP;
            Entity.CODINSTALACIONCURSILLISTA = DTO.CODINSTALACIONCURSILLISTA;
            Entity.FECHAAVISOFALTA = DTO.FECHAAVISOFALTA;
            Entity.CONTADORFALTAS = DTO.CONTADORFALTAS;
            Entity.TIPO = DTO.TIPO;
            Entity.RENOVACION_AUTOMATICA = DTO.RENOVACION_AUTOMATICA;
        }

        /// <summary>
        /// CODCURSO_ANTIGUO and CODCURSO_NUEVO both come from the DTO, with no check that they
        /// differ. A DTO naming the same course twice is stored that way.
        /// </summary>
        public void UpdateCursos_renovacion(Application.SQLResults.Cursos_renovacionDTO DTO, ref CURSOS_RENOVACION Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODCURSO_ANTIGUO = DTO.CODCURSO_ANTIGUO;
            Entity.CODCURSO_NUEVO = DTO.CODCURSO_NUEVO;
            Entity.ENVIADO = DTO.ENVIADO;
            Entity.TIPO = DTO.TIPO;
        }

        /// <summary>
        /// ORDEN is copied as given, so two departments can end up with the same ORDEN through this
        /// method.
        /// </summary>
        public void UpdateDepartamentos(Application.SQLResults.DepartamentosDTO DTO, ref DEPARTAMENTOS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODDEPARTAMENTO = DTO.CODDEPARTAMENTO;
            Entity.CODEMPRESA = DTO.CODEMPRESA;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.ORDEN = DTO.ORDEN;
            Entity.DESCRIPCION2 = DTO.DESCRIPCION2;
        }

        /// <summary>
        /// Three-member copy; EMAIL_AVISO is stored without any format check.
        /// </summary>
        public void UpdateDepartamentos_empresa(Application.SQLResults.Departamentos_empresaDTO DTO, ref DEPARTAMENTOS_EMPRESA Entity)
        {
            Entity.COD_DEPARTAMENTO = DTO.COD_DEPARTAMENTO;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.EMAIL_AVISO = DTO.EMAIL_AVISO;
        }

        /// <summary>
        /// Two-member copy of CONCEPTO_ID and NOMBRE.
        /// </summary>
        public void UpdateDeptoslibra(Application.SQLResults.DeptoslibraDTO DTO, ref DEPTOSLIBRA Entity)
        {
            Entity.CONCEPTO_ID = DTO.CONCEPTO_ID;
            Entity.NOMBRE = DTO.NOMBRE;
        }

        /// <summary>
        /// Refund-request copy that converts some DTO identifier members to decimal for the entity;
        /// every other member is a plain assignment.
        /// </summary>
        public void UpdateDevolucionestpvpc(Application.SQLResults.DevolucionestpvpcDTO DTO, ref DEVOLUCIONESTPVPC Entity)
        {
            // Convert.ToDecimal returns 0 for null and throws on a value it cannot convert. A
            // missing CODABONADO or CODINSTALACION is therefore stored as 0, not rejected or kept
            // null.
            Entity.CODABONADO = Convert.ToDecimal(DTO.CODABONADO);
            Entity.CODINSTALACION = Convert.ToDecimal(DTO.CODINSTALACION);
            Entity.NUMTICKET = DTO.NUMTICKET;
            // Here null stays null instead of becoming 0: the test runs first, and only a non-null
            // value reaches Convert.ToDecimal. A DTO with no company gives an entity with no
            // company, while a value convertible to 7 stores 7. CODUSUARIO below follows the same
            // rule.
            Entity.CODEMPRESA = DTO.CODEMPRESA == null ? (decimal?)null : Convert.ToDecimal(DTO.CODEMPRESA);
            Entity.FECHASOLICITUD = DTO.FECHASOLICITUD;
            Entity.IMPORTE = DTO.IMPORTE;
            Entity.IDTRANSACCION = DTO.IDTRANSACCION;
            Entity.NUMTARJETA = DTO.NUMTARJETA;
            Entity.FECHACADUCIDAD = DTO.FECHACADUCIDAD;
            Entity.OBSERVACIONES = DTO.OBSERVACIONES;
            Entity.CODUSUARIO = DTO.CODUSUARIO == null ? (decimal?)null : Convert.ToDecimal(DTO.CODUSUARIO);
            // ANULADO and APROBADO are copied independently; nothing here prevents a row from
            // being both.
            Entity.ANULADO = DTO.ANULADO;
            Entity.FECHADEVOLUCION = DTO.FECHADEVOLUCION;
            Entity.APROBADO = DTO.APROBADO;
            Entity.TIPO = DTO.TIPO;
            Entity.ENVIADO = DTO.ENVIADO;
            Entity.INFO = DTO.INFO;
        }

        /// <summary>
        /// Three-member copy; EMAIL is stored as given.
        /// </summary>
        public void UpdateEmails_antiguos(Application.SQLResults.Emails_antiguosDTO DTO, ref EMAILS_ANTIGUOS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.EMAIL = DTO.EMAIL;
        }

        /// <summary>
        /// Writes only ULTTICKETCOMPRA, from the UltimoTicketCompra argument, so a caller can set
        /// this counter without building an EmpresasDTO. UpdateEmpresas also writes it; whichever
        /// call runs last on the same entity decides the stored value.
        /// </summary>
        public void UpdateTicketEmpresa(decimal UltimoTicketCompra, ref EMPRESAS Entity)
        {
            Entity.ULTTICKETCOMPRA = UltimoTicketCompra;
        }

        /// <summary>
        /// Full company copy. Every member is a plain assignment except ENVIADO, which the DTO
        /// holds as a number and the entity receives as true or false.
        /// </summary>
        public void UpdateEmpresas(Application.SQLResults.EmpresasDTO DTO, ref EMPRESAS Entity)
        {
            // Local constant for the comparison below; it is the only DTO value that maps to true.
            int CantidadDeUnoOK = 1;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODEMPRESA = DTO.CODEMPRESA;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.NIF = DTO.NIF;
            Entity.DIRECCION = DTO.DIRECCION;
            Entity.POBLACION = DTO.POBLACION;
            Entity.CODPOSTAL = DTO.CODPOSTAL;
            Entity.CODPROVINCIA = DTO.CODPROVINCIA;
            // ULTRECIBO, ULTTICKET, ULTTICKETCOMPRA, ULTFACTURA and ULTDEVOLUCION are replaced,
            // not incremented. For example, a DTO ULTRECIBO of 120 stores 120 even if the entity
            // held 125.
            Entity.ULTRECIBO = DTO.ULTRECIBO;
            Entity.ULTTICKET = DTO.ULTTICKET;
            Entity.TELEFONO1 = DTO.TELEFONO1;
            Entity.TELEFONO2 = DTO.TELEFONO2;
            Entity.IVAABONOS = DTO.IVAABONOS;
            Entity.PORCENIVA1 = DTO.PORCENIVA1;
            Entity.PORCENIVA2 = DTO.PORCENIVA2;
            Entity.PORCENIVA3 = DTO.PORCENIVA3;
            Entity.SUFIJO = DTO.SUFIJO;
            Entity.CPTORECIBOSDV = DTO.CPTORECIBOSDV;
            Entity.REPRESENTANTE = DTO.REPRESENTANTE;
            Entity.DNI = DTO.DNI;
            Entity.REGIMEN = DTO.REGIMEN;
            Entity.NUMEROCOTIZACION = DTO.NUMEROCOTIZACION;
            Entity.ACTIVIDADECONOMICA = DTO.ACTIVIDADECONOMICA;
            Entity.ULTTICKETCOMPRA = DTO.ULTTICKETCOMPRA;
            Entity.SALDO = DTO.SALDO;
            Entity.LETRAS = DTO.LETRAS;
            // BANCOREMESA, BANCOTPV and, further down, BANCO_WEB and BANCOTRANSFERENCIA are
            // separate members copied as given; nothing here checks that they refer to existing
            // banks.
            Entity.BANCOREMESA = DTO.BANCOREMESA;
            Entity.BANCOTPV = DTO.BANCOTPV;
            Entity.AÑO = DTO.AÑO;
            Entity.CPTOBAJASIMPAGO = DTO.CPTOBAJASIMPAGO;
            // A value of 1 gives true; any other value, such as 0 or 2, gives false. So does null
            // if the DTO member is nullable, since null never equals 1, so the entity never
            // receives null here.
            if (DTO.ENVIADO==CantidadDeUnoOK)
                Entity.ENVIADO = true;
            else
                Entity.ENVIADO = false;
            Entity.CPTOCOMISION = DTO.CPTOCOMISION;
            Entity.SERIE = DTO.SERIE;
            Entity.ULTFACTURA = DTO.ULTFACTURA;
            Entity.REGISTRO = DTO.REGISTRO;
            Entity.SWIFT = DTO.SWIFT;
            Entity.CONTROL = DTO.CONTROL;
            Entity.CD = DTO.CD;
            Entity.ULTDEVOLUCION = DTO.ULTDEVOLUCION;
            Entity.CONCEPTO_ALTAS = DTO.CONCEPTO_ALTAS;
            Entity.CONCEPTO_CURSO = DTO.CONCEPTO_CURSO;
            Entity.CONCEPTO_ALQUILER = DTO.CONCEPTO_ALQUILER;
            Entity.BANCO_WEB = DTO.BANCO_WEB;
            Entity.CODIGO_COMERCIO = DTO.CODIGO_COMERCIO;
            Entity.CLAVE_COMERCIO = DTO.CLAVE_COMERCIO;
            Entity.TERMINAL = DTO.TERMINAL;
            Entity.BANCOTRANSFERENCIA = DTO.BANCOTRANSFERENCIA;
        }

        /// <summary>
        /// Writes only SALDO. The DTO's balance replaces the stored one outright, so a stored 100
        /// and a DTO 30 leave 30, not 130; any addition must happen before the call.
        /// </summary>
        public void UpdateEmpresasSaldo(Application.SQLResults.EmpresasDTO DTO, ref EMPRESAS Entity)
        {
            Entity.SALDO = DTO.SALDO;
        }

        /// <summary>
        /// Two-member copy of CODPAGO and NOMBRE.
        /// </summary>
        public void UpdateFpago(Application.SQLResults.FpagoDTO DTO, ref FPAGO Entity)
        {
            Entity.CODPAGO = DTO.CODPAGO;
            Entity.NOMBRE = DTO.NOMBRE;
        }

        /// <summary>
        /// Two-member copy of CODCONCEPTO and DESCRIPCION.
        /// </summary>
        public void UpdateGastos(Application.SQLResults.GastosDTO DTO, ref GASTOS Entity)
        {
            Entity.CODCONCEPTO = DTO.CODCONCEPTO;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
        }

        /// <summary>
        /// Two-member copy of PERFIL and ACCESO.
        /// </summary>
        public void UpdateGestorusos(Application.SQLResults.GestorusosDTO DTO, ref GESTORUSOS Entity)
        {
            Entity.PERFIL = DTO.PERFIL;
            Entity.ACCESO = DTO.ACCESO;
        }

        /// <summary>
        /// Both GRUPO and CODUSUARIO are replaced, so this re-points the row to another group or
        /// user as the DTO says.
        /// </summary>
        public void UpdateGrupousos(Application.SQLResults.GrupousosDTO DTO, ref GRUPOUSOS Entity)
        {
            Entity.GRUPO = DTO.GRUPO;
            Entity.CODUSUARIO = DTO.CODUSUARIO;
        }

        /// <summary>
        /// Two-member copy of the identifier pair.
        /// </summary>
        public void UpdateHuecos_codigos(Application.SQLResults.Huecos_codigosDTO DTO, ref HUECOS_CODIGOS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
        }

        /// <summary>
        /// The three PLANTILLA members are copied separately. Whatever the DTO holds in each, null
        /// included, replaces that member alone.
        /// </summary>
        public void UpdateHuellas(Application.SQLResults.HuellasDTO DTO, ref HUELLAS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.PLANTILLA1 = DTO.PLANTILLA1;
            Entity.PLANTILLA2 = DTO.PLANTILLA2;
            Entity.PLANTILLA3 = DTO.PLANTILLA3;
        }

        /// <summary>
        /// KEYMENU, ES, PT and TIPO are all replaced from the DTO.
        /// </summary>
        public void UpdateIdioma_menus(Application.SQLResults.Idioma_menusDTO DTO, ref IDIOMA_MENUS Entity)
        {
            Entity.KEYMENU = DTO.KEYMENU;
            Entity.ES = DTO.ES;
            Entity.PT = DTO.PT;
            Entity.TIPO = DTO.TIPO;
        }

        /// <summary>
        /// FECHAINSERCION and MANUAL come from the DTO, so neither is set by this method.
        /// FECHA_INICIO_VARIACION and FECHA_FIN_VARIACION are copied with no ordering check.
        /// </summary>
        public void UpdateIds_propuestas_trabajadores(Application.SQLResults.Ids_propuestas_trabajadoresDTO DTO, ref IDS_PROPUESTAS_TRABAJADORES Entity)
        {
            Entity.IDDOCUMENTO = DTO.IDDOCUMENTO;
            Entity.CODIGO_PROCESO = DTO.CODIGO_PROCESO;
            Entity.CODIGO_FECHA = DTO.CODIGO_FECHA;
            Entity.DNI = DTO.DNI;
            Entity.FECHA_INICIO_VARIACION = DTO.FECHA_INICIO_VARIACION;
            Entity.FECHA_FIN_VARIACION = DTO.FECHA_FIN_VARIACION;
            Entity.CENTRO_ID = DTO.CENTRO_ID;
            Entity.FECHAINSERCION = DTO.FECHAINSERCION;
            Entity.MANUAL = DTO.MANUAL;
        }

        /// <summary>
        /// Single-member copy of ID.
        /// </summary>
        public void UpdateId_segundafase(Application.SQLResults.Id_segundafaseDTO DTO, ref ID_SEGUNDAFASE Entity)
        {
            Entity.ID = DTO.ID;
        }

        /// <summary>
        /// Two-member copy; IMPRESORA is stored as given.
        /// </summary>
        public void UpdateImpresora_firmas(Application.SQLResults.Impresora_firmasDTO DTO, ref IMPRESORA_FIRMAS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.IMPRESORA = DTO.IMPRESORA;
        }

        /// <summary>
        /// Full installation copy, ULTABONADO included.
        /// UpdateInstalaciones_CodInstalacion_UltAbonado writes just that counter and the
        /// installation code.
        /// </summary>
        public void UpdateInstalaciones(Application.SQLResults.InstalacionesDTO DTO, ref INSTALACIONES Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.DIRECCION = DTO.DIRECCION;
            Entity.POBLACION = DTO.POBLACION;
            Entity.CONTROLSALIDA = DTO.CONTROLSALIDA;
            Entity.BLOQUEADO = DTO.BLOQUEADO;
            Entity.DIACONTROLRECIBOS = DTO.DIACONTROLRECIBOS;
            Entity.FECULTTRASPASO = DTO.FECULTTRASPASO;
            // The three DESDETAQUILLA/HASTATAQUILLA pairs are copied as given, with no ordering
            // check within a pair.
            Entity.DESDETAQUILLA1 = DTO.DESDETAQUILLA1;
            Entity.HASTATAQUILLA1 = DTO.HASTATAQUILLA1;
            Entity.DESDETAQUILLA2 = DTO.DESDETAQUILLA2;
            Entity.HASTATAQUILLA2 = DTO.HASTATAQUILLA2;
            Entity.DESDETAQUILLA3 = DTO.DESDETAQUILLA3;
            Entity.HASTATAQUILLA3 = DTO.HASTATAQUILLA3;
            Entity.ULTABONADO = DTO.ULTABONADO;
            Entity.VISIBLE = DTO.VISIBLE;
            // EMPRESA1 to EMPRESA3 are copied independently; nothing here checks them for repeats.
            Entity.EMPRESA1 = DTO.EMPRESA1;
            Entity.EMPRESA2 = DTO.EMPRESA2;
            Entity.EMPRESA3 = DTO.EMPRESA3;
        }

        /// <summary>
        /// Writes CODINSTALACION and ULTABONADO only, so other installation settings keep their
        /// loaded values. The counter is replaced, not incremented: a DTO holding 11 stores 11
        /// whatever the entity held.
        /// </summary>
        public void UpdateInstalaciones_CodInstalacion_UltAbonado(Application.SQLResults.InstalacionesDTO DTO, ref INSTALACIONES Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.ULTABONADO = DTO.ULTABONADO;
        }

        /// <summary>
        /// Two-member copy; both sides of the pairing are replaced.
        /// </summary>
        public void UpdateInstalaciones_centrostrabajo(Application.SQLResults.Instalaciones_centrostrabajoDTO DTO, ref INSTALACIONES_CENTROSTRABAJO Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CENTRO_TRABAJO = DTO.CENTRO_TRABAJO;
        }

        /// <summary>
        /// Two-member copy of CODINSTALACION and DELEGACION.
        /// </summary>
        public void UpdateInstalaciones_delegaciones(Application.SQLResults.Instalaciones_delegacionesDTO DTO, ref INSTALACIONES_DELEGACIONES Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.DELEGACION = DTO.DELEGACION;
        }

        /// <summary>
        /// Two-member copy of CODINSTALACION and INSTALACIONPERMISO.
        /// </summary>
        public void UpdateInstalaciones_grabacion(Application.SQLResults.Instalaciones_grabacionDTO DTO, ref INSTALACIONES_GRABACION Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.INSTALACIONPERMISO = DTO.INSTALACIONPERMISO;
        }

        /// <summary>
        /// Only CODINSTALACION is assigned; any other members of this row are left as loaded.
        /// </summary>
        public void UpdateInstalaciones_imagenes(Application.SQLResults.Instalaciones_imagenesDTO DTO, ref INSTALACIONES_IMAGENES Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
        }

        /// <summary>
        /// Only CODINSTALACION is assigned, as in UpdateInstalaciones_imagenes.
        /// </summary>
        public void UpdateInstalaciones_recibos_24h(Application.SQLResults.Instalaciones_recibos_24hDTO DTO, ref INSTALACIONES_RECIBOS_24H Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
        }

        /// <summary>
        /// Report row keyed by session: CODSESION and CODUSUARIO are copied with the data, as in
        /// the other report-row methods that follow.
        /// </summary>
        public void UpdateLauxiliares(Application.SQLResults.LauxiliaresDTO DTO, ref LAUXILIARES Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.NUMERO = DTO.NUMERO;
            Entity.CODSESION = DTO.CODSESION;
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.CODIGO = DTO.CODIGO;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
        }

        /// <summary>
        /// Long straight copy of reader settings. The IPLECTOR members, the MSJ texts, PUERTO and
        /// the flags are taken as the DTO holds them, with no format or range check.
        /// </summary>
        public void UpdateLector(Application.SQLResults.LectorDTO DTO, ref LECTOR Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.SCORE = DTO.SCORE;
            Entity.TIEMPOAPERTURA = DTO.TIEMPOAPERTURA;
            Entity.TIEMPOMENSAJES = DTO.TIEMPOMENSAJES;
            Entity.MSJIDMAL = DTO.MSJIDMAL;
            Entity.MSJMANOMAL = DTO.MSJMANOMAL;
            Entity.MSJOK = DTO.MSJOK;
            Entity.MSJHORARIOMAL = DTO.MSJHORARIOMAL;
            Entity.MSJBAJA = DTO.MSJBAJA;
            Entity.MSJIMPAGADO = DTO.MSJIMPAGADO;
            Entity.MSJVARIOS = DTO.MSJVARIOS;
            Entity.CODGRABACION = DTO.CODGRABACION;
            Entity.IDLECTOR1 = DTO.IDLECTOR1;
            Entity.IDLECTOR2 = DTO.IDLECTOR2;
            Entity.LECTORES = DTO.LECTORES;
            Entity.PUERTO = DTO.PUERTO;
            Entity.IPLECTOR1 = DTO.IPLECTOR1;
            Entity.IPLECTOR2 = DTO.IPLECTOR2;
            Entity.TIPO = DTO.TIPO;
            Entity.IPLECTORSALIDA = DTO.IPLECTORSALIDA;
            Entity.MSJSALIDA = DTO.MSJSALIDA;
            Entity.IPLECTORSALIDACUR = DTO.IPLECTORSALIDACUR;
            Entity.MSJCURSILLISTA = DTO.MSJCURSILLISTA;
            Entity.MSJNUMEROACCESOS = DTO.MSJNUMEROACCESOS;
            Entity.MSJACCESODUPLICADO = DTO.MSJACCESODUPLICADO;
            Entity.IPLECTORSALIDA2 = DTO.IPLECTORSALIDA2;
            Entity.IPLECTORENTRADA3 = DTO.IPLECTORENTRADA3;
            Entity.IPLECTORSALIDA3 = DTO.IPLECTORSALIDA3;
            Entity.IPLECTORCUR = DTO.IPLECTORCUR;
            Entity.IPLECTORENTRADA4 = DTO.IPLECTORENTRADA4;
            Entity.IPLECTORSALIDA4 = DTO.IPLECTORSALIDA4;
            Entity.CHAR_ENTRADA = DTO.CHAR_ENTRADA;
            Entity.CHAR_SALIDA = DTO.CHAR_SALIDA;
            Entity.MSJMINUSVALIA = DTO.MSJMINUSVALIA;
            Entity.CONTROLSALIDA = DTO.CONTROLSALIDA;
            Entity.MISMAELECTRONICA_ENTRADA_SAL = DTO.MISMAELECTRONICA_ENTRADA_SAL;
            Entity.IPLECTORENTRADA5 = DTO.IPLECTORENTRADA5;
            Entity.PARKING_ENTRADA = DTO.PARKING_ENTRADA;
            Entity.PARKING_SALIDA = DTO.PARKING_SALIDA;
        }

        /// <summary>
        /// Same three-member shape as UpdateCausa_incidencia, keyed by CODLESION.
        /// </summary>
        public void UpdateLesion_incidencia(Application.SQLResults.Lesion_incidenciaDTO DTO, ref LESION_INCIDENCIA Entity)
        {
           
            Entity.CODLESION = DTO.CODLESION;
            Entity.ES = DTO.ES;
            Entity.PT = DTO.PT;
        }

        /// <summary>
        /// Twelve ALTASM/BAJASM pairs are copied one by one; no totals are computed from them here.
        /// </summary>
        public void UpdateLisaltasbajasmeses(Application.SQLResults.LisaltasbajasmesesDTO DTO, ref LISALTASBAJASMESES Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.NUMERO = DTO.NUMERO;
            Entity.CODSESION = DTO.CODSESION;
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.ABONO = DTO.ABONO;
            Entity.PARTIDA = DTO.PARTIDA;
            Entity.ALTASM1 = DTO.ALTASM1;
            Entity.BAJASM1 = DTO.BAJASM1;
            Entity.ALTASM2 = DTO.ALTASM2;
            Entity.BAJASM2 = DTO.BAJASM2;
            Entity.ALTASM3 = DTO.ALTASM3;
            Entity.BAJASM3 = DTO.BAJASM3;
            Entity.ALTASM4 = DTO.ALTASM4;
            Entity.BAJASM4 = DTO.BAJASM4;
            Entity.ALTASM5 = DTO.ALTASM5;
            Entity.BAJASM5 = DTO.BAJASM5;
            Entity.ALTASM6 = DTO.ALTASM6;
            Entity.BAJASM6 = DTO.BAJASM6;
            Entity.ALTASM7 = DTO.ALTASM7;
            Entity.BAJASM7 = DTO.BAJASM7;
            Entity.ALTASM8 = DTO.ALTASM8;
            Entity.BAJASM8 = DTO.BAJASM8;
            Entity.ALTASM9 = DTO.ALTASM9;
            Entity.BAJASM9 = DTO.BAJASM9;
            Entity.ALTASM10 = DTO.ALTASM10;
            Entity.BAJASM10 = DTO.BAJASM10;
            Entity.ALTASM11 = DTO.ALTASM11;
            Entity.BAJASM11 = DTO.BAJASM11;
            Entity.ALTASM12 = DTO.ALTASM12;
            Entity.BAJASM12 = DTO.BAJASM12;
        }

        /// <summary>
        /// DIAS_CURSO, DIAS_FALTA and DIAS_ASISTENCIA are copied separately, with none derived from
        /// the others. DOMILICIO is used as spelled on both sides.
        /// </summary>
        public void UpdateLisalumnoscursos(Application.SQLResults.LisalumnoscursosDTO DTO, ref LISALUMNOSCURSOS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODSESION = DTO.CODSESION;
            Entity.CODCURSO = DTO.CODCURSO;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.APELLIDOS = DTO.APELLIDOS;
            Entity.FECNACIM = DTO.FECNACIM;
            Entity.CODIGO = DTO.CODIGO;
            Entity.DOMILICIO = DTO.DOMILICIO;
            Entity.CODPOSTAL = DTO.CODPOSTAL;
            Entity.POBLACION = DTO.POBLACION;
            Entity.TELEFONO = DTO.TELEFONO;
            Entity.IMPORTE = DTO.IMPORTE;
            Entity.DIAS_CURSO = DTO.DIAS_CURSO;
            Entity.DIAS_FALTA = DTO.DIAS_FALTA;
            Entity.DIAS_ASISTENCIA = DTO.DIAS_ASISTENCIA;
        }

        /// <summary>
        /// Each report measure, such as ROTACION, DESERCION, RETENCION and FIDELIZACION, is copied
        /// as computed elsewhere; none is calculated from ALTAS, BAJAS or ABONADOS here.
        /// </summary>
        public void UpdateLisanalisisabonados(Application.SQLResults.LisanalisisabonadosDTO DTO, ref LISANALISISABONADOS Entity)
        {
            Entity.CODSESION = DTO.CODSESION;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.ALTAS = DTO.ALTAS;
            Entity.BAJAS = DTO.BAJAS;
            Entity.ROTACION = DTO.ROTACION;
            Entity.DESERCION = DTO.DESERCION;
            Entity.RETENCION = DTO.RETENCION;
            Entity.ABONADOS = DTO.ABONADOS;
            Entity.INCORPORACION = DTO.INCORPORACION;
            Entity.REINCORPORACION = DTO.REINCORPORACION;
            Entity.ABONADOS_FIELES = DTO.ABONADOS_FIELES;
            Entity.ABONADOS_FIELES1 = DTO.ABONADOS_FIELES1;
            Entity.FIDELIZACION = DTO.FIDELIZACION;
            Entity.TITULARES = DTO.TITULARES;
        }

        /// <summary>
        /// DEVOLUCION, RECOBRO, MOROSIDAD and ESFUERZO are copied as given, with none derived from
        /// another.
        /// </summary>
        public void UpdateLisanalisisdevoluciones(Application.SQLResults.LisanalisisdevolucionesDTO DTO, ref LISANALISISDEVOLUCIONES Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODSESION = DTO.CODSESION;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.DEVOLUCION = DTO.DEVOLUCION;
            Entity.RECOBRO = DTO.RECOBRO;
            Entity.MOROSIDAD = DTO.MOROSIDAD;
            Entity.ESFUERZO = DTO.ESFUERZO;
        }
        /// <summary>
        /// The D8H_9H through D22H_23H members and the maximum and average members are copied one
        /// by one. No maximum or average is computed here.
        /// </summary>
        public void UpdateLisasistencias(Application.SQLResults.LisasistenciasDTO DTO, ref LISASISTENCIAS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.NUMERO = DTO.NUMERO;
            Entity.CODSESION = DTO.CODSESION;
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.DIAMAXASISTENCIA = DTO.DIAMAXASISTENCIA;
            Entity.CANTMAXASISTENCIA = DTO.CANTMAXASISTENCIA;
            Entity.USOSMES = DTO.USOSMES;
            Entity.D8H_9H = DTO.D8H_9H;
            Entity.D9H_10H = DTO.D9H_10H;
            Entity.D10H_11H = DTO.D10H_11H;
            Entity.D11H_12H = DTO.D11H_12H;
            Entity.D12H_13H = DTO.D12H_13H;
            Entity.D13H_14H = DTO.D13H_14H;
            Entity.D14H_15H = DTO.D14H_15H;
            Entity.D15H_16H = DTO.D15H_16H;
            Entity.D16H_17H = DTO.D16H_17H;
            Entity.D17H_18H = DTO.D17H_18H;
            Entity.D18H_19H = DTO.D18H_19H;
            Entity.D19H_20H = DTO.D19H_20H;
            Entity.D20H_21H = DTO.D20H_21H;
            Entity.D21H_22H = DTO.D21H_22H;
            Entity.D22H_23H = DTO.D22H_23H;
            Entity.DIAMAXMUJERES = DTO.DIAMAXMUJERES;
            Entity.CANTMAXMUJERES = DTO.CANTMAXMUJERES;
            Entity.DIAMAXHOMBRES = DTO.DIAMAXHOMBRES;
            Entity.CANTMAXHOMBRES = DTO.CANTMAXHOMBRES;
            Entity.MEDIALABORAL = DTO.MEDIALABORAL;
            Entity.MEDIAFINSEMANA = DTO.MEDIAFINSEMANA;
        }

        /// <summary>
        /// HOMBRES, MUJERES, the age-band members and the MES members are copied as given.
        /// TOTALNETO, ABMESANTERIOR and ABMES are not derived from ALTAS and BAJAS here.
        /// </summary>
        public void UpdateLisbajas(Application.SQLResults.LisbajasDTO DTO, ref LISBAJAS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.NUMERO = DTO.NUMERO;
            Entity.CODSESION = DTO.CODSESION;
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.HOMBRES = DTO.HOMBRES;
            Entity.MUJERES = DTO.MUJERES;
            Entity.HASTA16 = DTO.HASTA16;
            Entity.DE17A32 = DTO.DE17A32;
            Entity.DE33A48 = DTO.DE33A48;
            Entity.DE49A64 = DTO.DE49A64;
            Entity.MAS64 = DTO.MAS64;
            Entity.MES1 = DTO.MES1;
            Entity.MES2 = DTO.MES2;
            Entity.MES3 = DTO.MES3;
            Entity.MES4 = DTO.MES4;
            Entity.MES5 = DTO.MES5;
            Entity.MES6 = DTO.MES6;
            Entity.MES7 = DTO.MES7;
            Entity.MES8 = DTO.MES8;
            Entity.MES9 = DTO.MES9;
            Entity.ABMESANTERIOR = DTO.ABMESANTERIOR;
            Entity.ALTAS = DTO.ALTAS;
            Entity.BAJAS = DTO.BAJAS;
            Entity.TOTALNETO = DTO.TOTALNETO;
            Entity.ABMES = DTO.ABMES;
        }

        /// <summary>
        /// BLOQUEADO, FECHA and FECHA_DESBLOQUEO are copied independently, as in UpdateBloqueos.
        /// </summary>
        public void UpdateLisbloqueos(Application.SQLResults.LisbloqueosDTO DTO, ref LISBLOQUEOS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODSESION = DTO.CODSESION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.FECHA = DTO.FECHA;
            Entity.FECHA_DESBLOQUEO = DTO.FECHA_DESBLOQUEO;
            Entity.TELEFONO1 = DTO.TELEFONO1;
            Entity.TELEFONO2 = DTO.TELEFONO2;
            Entity.EMAIL = DTO.EMAIL;
            Entity.BLOQUEADO = DTO.BLOQUEADO;
            Entity.APELLIDOS = DTO.APELLIDOS;
        }

        /// <summary>
        /// IMPORTE_REAL and IMPORTE_PAGADO are both copied; no difference between them is computed
        /// or checked.
        /// </summary>
        public void UpdateLiscursoserrorescursillistas(Application.SQLResults.LiscursoserrorescursillistasDTO DTO, ref LISCURSOSERRORESCURSILLISTAS Entity)
        {
            Entity.CODSESION = DTO.CODSESION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.CODCURSO = DTO.CODCURSO;
            Entity.MOTIVO = DTO.MOTIVO;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CURSO = DTO.CURSO;
            Entity.IMPORTE_REAL = DTO.IMPORTE_REAL;
            Entity.IMPORTE_PAGADO = DTO.IMPORTE_PAGADO;
        }

        /// <summary>
        /// TOTAL and IMPORTE are copied separately, with neither derived from the other.
        /// </summary>
        public void UpdateLisdevolucionesmes(Application.SQLResults.LisdevolucionesmesDTO DTO, ref LISDEVOLUCIONESMES Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODSESION = DTO.CODSESION;
            Entity.FECHA = DTO.FECHA;
            Entity.FECHADEVOLUCION = DTO.FECHADEVOLUCION;
            Entity.TOTAL = DTO.TOTAL;
            Entity.IMPORTE = DTO.IMPORTE;
        }

        /// <summary>
        /// Eight plain assignments into the session report row.
        /// </summary>
        public void UpdateLiserrorrecibos(Application.SQLResults.LiserrorrecibosDTO DTO, ref LISERRORRECIBOS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODSESION = DTO.CODSESION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.APELLIDOS = DTO.APELLIDOS;
            Entity.FECALTA = DTO.FECALTA;
            Entity.FECBAJA = DTO.FECBAJA;
            Entity.CODCUOTA = DTO.CODCUOTA;
        }

        /// <summary>
        /// EDAD is copied from the DTO, not computed from FECNACIM, so the two can disagree if the
        /// DTO supplies them that way.
        /// </summary>
        public void UpdateLisgrupos(Application.SQLResults.LisgruposDTO DTO, ref LISGRUPOS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.INSTALACION = DTO.INSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.APELLIDOS = DTO.APELLIDOS;
            Entity.FECNACIM = DTO.FECNACIM;
            Entity.EDAD = DTO.EDAD;
            Entity.FECALTA = DTO.FECALTA;
            Entity.FECBAJA = DTO.FECBAJA;
            Entity.CODCUOTA = DTO.CODCUOTA;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.CODIGORELACION = DTO.CODIGORELACION;
            Entity.RELACION = DTO.RELACION;
            Entity.TIPO = DTO.TIPO;
            Entity.CODSESION = DTO.CODSESION;

        }


        /// <summary>
        /// MIEMBROS, ABONADOS and FAMILIARES are copied as given, and none is derived from another.
        /// </summary>
        public void UpdateLisgruposfamilias(Application.SQLResults.LisgruposfamiliasDTO DTO, ref LISGRUPOSFAMILIAS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.NUMERO = DTO.NUMERO;
            Entity.CODSESION = DTO.CODSESION;
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.MIEMBROS = DTO.MIEMBROS;
            Entity.ABONADOS = DTO.ABONADOS;
            Entity.FAMILIARES = DTO.FAMILIARES;
        }

        /// <summary>
        /// CANTIDAD is copied as given; no stock entity is adjusted by this method.
        /// </summary>
        public void UpdateLismaterial(Application.SQLResults.LismaterialDTO DTO, ref LISMATERIAL Entity)
        {
            Entity.CODSESION = DTO.CODSESION;
            Entity.NOMEMPRESA = DTO.NOMEMPRESA;
            Entity.CODMATERIAL = DTO.CODMATERIAL;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.CANTIDAD = DTO.CANTIDAD;
            Entity.CODLIBRA = DTO.CODLIBRA;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
        }

        /// <summary>
        /// Uses CODINST rather than CODINSTALACION on both sides. The CODAMIGO member and those
        /// ending in _AMIGO are assigned like the rest, so their DTO values, null included, replace
        /// the stored ones.
        /// </summary>
        public void UpdateLispromo(Application.SQLResults.LispromoDTO DTO, ref LISPROMO Entity)
        {
            Entity.CODINST = DTO.CODINST;
            Entity.INSTALACION = DTO.INSTALACION;
            Entity.FECHA = DTO.FECHA;
            Entity.ID_PROMO = DTO.ID_PROMO;
            Entity.PROMOCION = DTO.PROMOCION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.IMP_DESCUENTO = DTO.IMP_DESCUENTO;
            Entity.FECALTARECIBOS = DTO.FECALTARECIBOS;
            Entity.VALIDADO = DTO.VALIDADO;
            Entity.FECALTA = DTO.FECALTA;
            Entity.FECBAJA = DTO.FECBAJA;
            Entity.IMP_DTO_RECIBO = DTO.IMP_DTO_RECIBO;
            Entity.ID_PROMOCION_AMIGO = DTO.ID_PROMOCION_AMIGO;
            Entity.PROMO_AMIGO = DTO.PROMO_AMIGO;
            Entity.CODAMIGO = DTO.CODAMIGO;
            Entity.DTO_AMIGO = DTO.DTO_AMIGO;
            Entity.FECALTARECBAMIGO = DTO.FECALTARECBAMIGO;
            Entity.VALIDADO_AMIGO = DTO.VALIDADO_AMIGO;
            Entity.FECALTA_AMIGO = DTO.FECALTA_AMIGO;
            Entity.FECBAJA_AMIGO = DTO.FECBAJA_AMIGO;
            Entity.IMP_DTP_RECIBO_AMIGO = DTO.IMP_DTP_RECIBO_AMIGO;
            Entity.CODSESION = DTO.CODSESION;
        }

        /// <summary>
        /// Seven plain assignments; MOTIVO and USUARIO are stored as given.
        /// </summary>
        public void UpdateLisrectificados(Application.SQLResults.LisrectificadosDTO DTO, ref LISRECTIFICADOS Entity)
        {
            Entity.CODSESION = DTO.CODSESION;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.NUMRECIBO = DTO.NUMRECIBO;
            Entity.FECHA = DTO.FECHA;
            Entity.USUARIO = DTO.USUARIO;
            Entity.MOTIVO = DTO.MOTIVO;
        }

        /// <summary>
        /// DIFERENCIAIMPORTE and DIFERENCIACANTIDAD are copied as given, as in
        /// UpdateRegularizacion.
        /// </summary>
        public void UpdateLisregularizacion(Application.SQLResults.LisregularizacionDTO DTO, ref LISREGULARIZACION Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.FECHA = DTO.FECHA;
            Entity.DIFERENCIAIMPORTE = DTO.DIFERENCIAIMPORTE;
            Entity.DIFERENCIACANTIDAD = DTO.DIFERENCIACANTIDAD;
            Entity.INSTALACION = DTO.INSTALACION;
            Entity.CODSESION = DTO.CODSESION;
        }

        /// <summary>
        /// FECHA_EMISION, NUMRECIBO and IMPORTE are copied into the report row, with nothing read
        /// from a receipt entity.
        /// </summary>
        public void UpdateLisremesacursos(Application.SQLResults.LisremesacursosDTO DTO, ref LISREMESACURSOS Entity)
        {
            Entity.FECHA_EMISION = DTO.FECHA_EMISION;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.CODDEVOLUCION = DTO.CODDEVOLUCION;
            Entity.CODIGO_TITULAR = DTO.CODIGO_TITULAR;
            Entity.CODSESION = DTO.CODSESION;
            Entity.NUMRECIBO = DTO.NUMRECIBO;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.IMPORTE = DTO.IMPORTE;
        }

        /// <summary>
        /// Each summary member is copied as given; none is computed here.
        /// </summary>
        public void UpdateLisresumencentros(Application.SQLResults.LisresumencentrosDTO DTO, ref LISRESUMENCENTROS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODSESION = DTO.CODSESION;
            Entity.ALTAS = DTO.ALTAS;
            Entity.BAJAS = DTO.BAJAS;
            Entity.ABONADOS = DTO.ABONADOS;
            Entity.USUARIOS = DTO.USUARIOS;
            Entity.CAJA = DTO.CAJA;
            Entity.ROBLE = DTO.ROBLE;
            Entity.REMESA = DTO.REMESA;
            Entity.DEVUELTOS = DTO.DEVUELTOS;
        }

        /// <summary>
        /// The PORCENTAJE members are copied, not derived from the amount and count members beside
        /// them. A DTO must already carry every percentage it wants stored.
        /// </summary>
        public void UpdateLisresumendevoluciones(Application.SQLResults.LisresumendevolucionesDTO DTO, ref LISRESUMENDEVOLUCIONES Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODSESION = DTO.CODSESION;
            Entity.REMESA_RECIBOS = DTO.REMESA_RECIBOS;
            Entity.DEVOLUCIONES_IMPORTE = DTO.DEVOLUCIONES_IMPORTE;
            Entity.DEVOLUCIONES_RECIBOS = DTO.DEVOLUCIONES_RECIBOS;
            Entity.PORCENTAJE_DEVOLUCIONES = DTO.PORCENTAJE_DEVOLUCIONES;
            Entity.RECUPERADOS_IMPORTE = DTO.RECUPERADOS_IMPORTE;
            Entity.RECUPERADOS_RECIBOS = DTO.RECUPERADOS_RECIBOS;
            Entity.PORCENTAJE_RECUPERADOS = DTO.PORCENTAJE_RECUPERADOS;
            Entity.DEV_REC_IMPORTE = DTO.DEV_REC_IMPORTE;
            Entity.DEV_REC_RECIBOS = DTO.DEV_REC_RECIBOS;
            Entity.PORCENTAJE_DEV_REC = DTO.PORCENTAJE_DEV_REC;
            Entity.REMESA_IMPORTE = DTO.REMESA_IMPORTE;
        }

        /// <summary>
        /// FECHAINICIO and FECHADEVOLUCION are copied with no ordering check; CAJA and USUARIO are
        /// stored as given.
        /// </summary>
        public void UpdateLisretiradas(Application.SQLResults.LisretiradasDTO DTO, ref LISRETIRADAS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.ID = DTO.ID;
            Entity.DNI = DTO.DNI;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.CONCEPTO = DTO.CONCEPTO;
            Entity.IMPORTE = DTO.IMPORTE;
            Entity.FECHAINICIO = DTO.FECHAINICIO;
            Entity.FECHADEVOLUCION = DTO.FECHADEVOLUCION;
            Entity.CAJA = DTO.CAJA;
            Entity.CODSESION = DTO.CODSESION;
            Entity.USUARIO = DTO.USUARIO;
        }

        /// <summary>
        /// Same three assignments as UpdateTemp_lista_distribucion, each applied to its own entity
        /// type.
        /// </summary>
        public void UpdateListadistribucion(Application.SQLResults.ListadistribucionDTO DTO, ref LISTADISTRIBUCION Entity)
        {
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.EMAIL = DTO.EMAIL;
            Entity.LISTADO = DTO.LISTADO;
        }

        /// <summary>
        /// Two-member copy of CODIGO and DESCRIPCION.
        /// </summary>
        public void UpdateListadosmarketing(Application.SQLResults.ListadosmarketingDTO DTO, ref LISTADOSMARKETING Entity)
        {
            Entity.CODIGO = DTO.CODIGO;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
        }

        /// <summary>
        /// Merge-style update of a LISTAESPERA entry. Each member is compared with the DTO and
        /// written only when it differs. Some members ignore null or empty DTO values, so those can
        /// never be cleared here. SEXO and PUBLICIDAD are translated from the DTO's text into
        /// stored codes. Unlike the straight copies above, no identifier member is written.
        /// </summary>
        public void UpdateListaespera(Application.SQLResults.ListaesperaDTO DTO, ref LISTAESPERA Entity)
        {
            // For members guarded only by an inequality test, the result is the same as a plain
            // copy, null included; the test just skips writing a value already present.
            if (Entity.APELLIDOS != DTO.APELLIDOS)
            {
                Entity.APELLIDOS = DTO.APELLIDOS;
            }

            if (Entity.NOMBRE != DTO.NOMBRE)
            {
                Entity.NOMBRE = DTO.NOMBRE;
            }

            if (Entity.DIRECCION != DTO.DIRECCION)
            {
                Entity.DIRECCION = DTO.DIRECCION;
            }

            if (Entity.POBLACION != DTO.POBLACION)
            {
                Entity.POBLACION = DTO.POBLACION;
            }

            if (Entity.TELEFONO1 != DTO.TELEFONO1)
            {
                Entity.TELEFONO1 = DTO.TELEFONO1;
            }
            // TELEFONO2 is skipped when the DTO holds null, so a missing second phone keeps the
            // stored one. An empty string still passes the test and overwrites it.
            if (DTO.TELEFONO2 != null && Entity.TELEFONO2 != DTO.TELEFONO2)
            {
                Entity.TELEFONO2 = DTO.TELEFONO2;
            }
            if (Entity.DNI != DTO.DNI)
            {
                Entity.DNI = DTO.DNI;
            }
            // EMAIL is skipped when the DTO holds the empty string, which keeps the stored email.
            // A null DTO email is not equal to "", so it passes the test and replaces a non-null
            // stored value.
            if (DTO.EMAIL != "" && Entity.EMAIL != DTO.EMAIL)
            {
                Entity.EMAIL = DTO.EMAIL;
            }
            if (Entity.FECSOLICITUD != DTO.FECSOLICITUD)
            {
                Entity.FECSOLICITUD = DTO.FECSOLICITUD;
            }
            // CODCUOTA, and CODPROVINCIA below, ignore a null DTO value. They can be changed but
            // never cleared through this method.
            if (Entity.CODCUOTA != DTO.CODCUOTA && DTO.CODCUOTA != null)
            {
                Entity.CODCUOTA = DTO.CODCUOTA;
            }
            if (Entity.CODPROVINCIA != DTO.CODPROVINCIA && DTO.CODPROVINCIA != null)
            {
                Entity.CODPROVINCIA = DTO.CODPROVINCIA;
            }
            if (Entity.FECHA_INSCRIPCION != DTO.FECHA_INSCRIPCION)
            {
                Entity.FECHA_INSCRIPCION = DTO.FECHA_INSCRIPCION;
            }
            if (Entity.FECNACIM != DTO.FECNACIM)
            {
                Entity.FECNACIM = DTO.FECNACIM;
            }
            if (Entity.CLAVEPAIS != DTO.CLAVEPAIS)
            {
                Entity.CLAVEPAIS = DTO.CLAVEPAIS;
            }
            if (Entity.CODCONTROLIBAN != DTO.CODCONTROLIBAN)
            {
                Entity.CODCONTROLIBAN = DTO.CODCONTROLIBAN;
            }
            if (Entity.CUENTAIBAN != DTO.CUENTAIBAN)
            {
                Entity.CUENTAIBAN = DTO.CUENTAIBAN;
            }
            // TITULAR is compared and copied like the plain members; a null DTO value does clear
            // it.
            if (Entity.TITULAR != DTO.TITULAR)
            {
                Entity.TITULAR = DTO.TITULAR;
            }
            // SEXO is translated rather than copied. The difference test compares the stored code
            // with the DTO's text, so it is usually true: stored "1" against DTO "Masculino"
            // differ, and "1" is written again. An empty DTO value skips the block; null does not,
            // since null differs from "", and it falls to the else branch, storing "0".
            if (Entity.SEXO != DTO.SEXO && DTO.SEXO != "")
            {
                // Only the exact, case-sensitive text "Masculino" gives "1". Any other non-empty
                // text, such as "masculino", gives "0".
                if (DTO.SEXO == "Masculino")
                {
                    Entity.SEXO = "1";
                }
                else
                {
                    Entity.SEXO = "0";
                }
            }

            // PUBLICIDAD uses the same compare-then-translate shape. Only the exact text "False"
            // gives "0", and every other value gives "1", including "True", "false" and null,
            // provided it differs from the stored value.
            if (Entity.PUBLICIDAD != DTO.PUBLICIDAD)
            {
                if (DTO.PUBLICIDAD == "False")
                {
                    Entity.PUBLICIDAD = "0";
                }
                else
                {
                    Entity.PUBLICIDAD = "1";
                }

            }
            // TIPO_DIRECCION, and NUMERO below, skip null DTO values, so they are never cleared
            // here.
            if (Entity.TIPO_DIRECCION != DTO.TIPO_DIRECCION && DTO.TIPO_DIRECCION != null)
            {
                Entity.TIPO_DIRECCION = DTO.TIPO_DIRECCION;
            }
            if (Entity.NUMERO != DTO.NUMERO && DTO.NUMERO != null)
            {
                Entity.NUMERO = DTO.NUMERO;
            }

            if (Entity.RESTO_DIRECCION != DTO.RESTO_DIRECCION && DTO.NUMERO != null)
            {
                Entity.RESTO_DIRECCION = DTO.RESTO_DIRECCION;
            }
        }

        /// <summary>
        /// Takes its DTO from the view DTO namespace rather than the SQL result one.
        /// FECHA_INSERSION and USUARIO_CREADOR are rewritten like everything else, so a caller
        /// updating an existing incident has to pass the original creator and insertion date to
        /// keep them.
        /// </summary>
        public void UpdateLista_incidencias(Application.ViewDTOs.Lista_IncidenciasDTO DTO, ref LISTA_INCIDENCIAS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.FECHA_INCIDENCIA = DTO.FECHA_INCIDENCIA;
            Entity.FECHA_INSERSION = DTO.FECHA_INSERSION;
            Entity.USUARIO_CREADOR = DTO.USUARIO_CREADOR;
            Entity.CODTIPO = DTO.CODTIPO;
            Entity.CODCLASIFICACION = DTO.CODCLASIFICACION;
            Entity.CODCAUSA = DTO.CODCAUSA;
            Entity.CODLESION = DTO.CODLESION;
            Entity.CODLUGAR = DTO.CODLUGAR;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.OBSERVACIONES = DTO.OBSERVACIONES;
            Entity.USUARIO_ULTIMA_MODIFICACION = DTO.USUARIO_ULTIMA_MODIFICACION;
            Entity.FECHA_MODIFICACION = DTO.FECHA_MODIFICACION;
            Entity.URL = DTO.URL;
        }

        /// <summary>
        /// FECHA and FECHA2 are separate members, both copied as given.
        /// </summary>
        public void UpdateList_usos(Application.SQLResults.List_usosDTO DTO, ref LIST_USOS Entity)
        {
            Entity.CODSESION = DTO.CODSESION;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.FECHA = DTO.FECHA;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.ACTNOMBRE = DTO.ACTNOMBRE;
            Entity.ASISTENCIA = DTO.ASISTENCIA;
            Entity.AREA = DTO.AREA;
            Entity.TIPO = DTO.TIPO;
            Entity.ALIAS = DTO.ALIAS;
            Entity.FECHA2 = DTO.FECHA2;

        }

        /// <summary>
        /// Same assignments as UpdateLisusosacteliminar below, plus AÑO.
        /// </summary>
        public void UpdateLisusosact(Application.SQLResults.LisusosactDTO DTO, ref LISUSOSACT Entity)
        {
            Entity.IDACTIV = DTO.IDACTIV;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODSESION = DTO.CODSESION;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.MES = DTO.MES;
            Entity.TIPO = DTO.TIPO;
            Entity.ASISTENCIA = DTO.ASISTENCIA;
            Entity.AÑO = DTO.AÑO;

        }

        /// <summary>
        /// Seven plain assignments; it writes no year member, unlike UpdateLisusosact.
        /// </summary>
        public void UpdateLisusosacteliminar(Application.SQLResults.LisusosacteliminarDTO DTO, ref LISUSOSACTELIMINAR Entity)
        {
            Entity.IDACTIV = DTO.IDACTIV;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODSESION = DTO.CODSESION;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.MES = DTO.MES;
            Entity.TIPO = DTO.TIPO;
            Entity.ASISTENCIA = DTO.ASISTENCIA;

        }

        /// <summary>
        /// TOTAL is copied, not summed from HOMBRES and MUJERES. For example, a DTO with 4, 5 and
        /// TOTAL 10 stores 10.
        /// </summary>
        public void UpdateLisusuariosedadsexo(Application.SQLResults.LisusuariosedadsexoDTO DTO, ref LISUSUARIOSEDADSEXO Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.NUMERO = DTO.NUMERO;
            Entity.CODSESION = DTO.CODSESION;
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.TRAMO = DTO.TRAMO;
            Entity.HOMBRES = DTO.HOMBRES;
            Entity.MUJERES = DTO.MUJERES;
            Entity.TOTAL = DTO.TOTAL;
        }

        /// <summary>
        /// Same 22 assignments as UpdateRecibos, plus ID, FECHAINSERCION, USUARIO and MOVIMIENTO.
        /// The insertion date and user come from the DTO, not from this method.
        /// </summary>
        public void UpdateLog_recibos(Application.SQLResults.Log_recibosDTO DTO, ref LOG_RECIBOS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.NUMRECIBO = DTO.NUMRECIBO;
            Entity.FECHA = DTO.FECHA;
            Entity.CODIGO = DTO.CODIGO;
            Entity.DESCRIPCION1 = DTO.DESCRIPCION1;
            Entity.DESCRIPCION2 = DTO.DESCRIPCION2;
            Entity.DESCRIPCION3 = DTO.DESCRIPCION3;
            Entity.IMPORTE1 = DTO.IMPORTE1;
            Entity.IMPORTE2 = DTO.IMPORTE2;
            Entity.IMPORTE3 = DTO.IMPORTE3;
            Entity.IMPORTE = DTO.IMPORTE;
            Entity.CODDEVOLUCION = DTO.CODDEVOLUCION;
            Entity.CODEMPRESA = DTO.CODEMPRESA;
            Entity.MODIFICADO = DTO.MODIFICADO;
            Entity.ENVIADO = DTO.ENVIADO;
            Entity.IMPORTE4 = DTO.IMPORTE4;
            Entity.DESCRIPCION4 = DTO.DESCRIPCION4;
            Entity.CODDEVOLUCIONSEPA = DTO.CODDEVOLUCIONSEPA;
            Entity.IDTRANSACCION = DTO.IDTRANSACCION;
            Entity.MANDATO = DTO.MANDATO;
            Entity.IMP_DESCUENTO1 = DTO.IMP_DESCUENTO1;
            Entity.AGRUPACION_RECIBO = DTO.AGRUPACION_RECIBO;
            Entity.ID = DTO.ID;
            Entity.FECHAINSERCION = DTO.FECHAINSERCION;
            Entity.USUARIO = DTO.USUARIO;
            Entity.MOVIMIENTO = DTO.MOVIMIENTO;

        }

        /// <summary>
        /// FECHA_HORA and RESULTADO are stored as given; no timestamp is added here.
        /// </summary>
        public void UpdateLog_webservice(Application.SQLResults.Log_webserviceDTO DTO, ref LOG_WEBSERVICE Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.DOCUMENTO = DTO.DOCUMENTO;
            Entity.FUNCION = DTO.FUNCION;
            Entity.RESULTADO = DTO.RESULTADO;
            Entity.FECHA_HORA = DTO.FECHA_HORA;
            Entity.TIPO = DTO.TIPO;

        }

        /// <summary>
        /// Three-member copy; FECHA comes from the DTO.
        /// </summary>
        public void UpdateLopd(Application.SQLResults.LopdDTO DTO, ref LOPD Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.FECHA = DTO.FECHA;
        }

        /// <summary>
        /// Same three-member shape as UpdateCausa_incidencia, keyed by CODLUGAR.
        /// </summary>
        public void UpdateLugar_incidencia(Application.SQLResults.Lugar_incidenciaDTO DTO, ref LUGAR_INCIDENCIA Entity)
        {

            Entity.CODLUGAR = DTO.CODLUGAR;
            Entity.ES = DTO.ES;
            Entity.PT = DTO.PT;
        }

        /// <summary>
        /// FECHA_ALTA and FECHA_BAJA are copied with no ordering check. PRECIO_BN and PRECIO_COLOR
        /// are stored as given.
        /// </summary>
        public void UpdateMaquinas_impresion(Application.SQLResults.Maquinas_impresionDTO DTO, ref MAQUINAS_IMPRESION Entity)
        {
            Entity.ID = DTO.ID;
            Entity.NUMERO_SERIE = DTO.NUMERO_SERIE;
            Entity.MODELO = DTO.MODELO;
            Entity.FECHA_ALTA = DTO.FECHA_ALTA;
            Entity.FECHA_BAJA = DTO.FECHA_BAJA;
            Entity.CENTRO = DTO.CENTRO;
            Entity.PRECIO_BN = DTO.PRECIO_BN;
            Entity.PRECIO_COLOR = DTO.PRECIO_COLOR;
            Entity.UBICACION = DTO.UBICACION;
            Entity.OBSERVACIONES = DTO.OBSERVACIONES;
            Entity.PROVEEDOR = DTO.PROVEEDOR;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
        }

        /// <summary>
        /// Full MATERIAL copy. CANTIDAD is replaced, not adjusted by a difference, so the DTO must
        /// carry the new total.
        /// </summary>
        public void UpdateMaterial(Application.SQLResults.MaterialDTO DTO, ref MATERIAL Entity)
        {

            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODMATERIAL = DTO.CODMATERIAL;
            Entity.CODEMPRESA = DTO.CODEMPRESA;
            Entity.CANTIDAD = DTO.CANTIDAD;
            Entity.CODLIBRA = DTO.CODLIBRA;
            Entity.PROVEEDOR = DTO.PROVEEDOR;
            Entity.VISIBLE = DTO.VISIBLE;
        }

        /// <summary>
        /// Writes CANTIDAD and CODLIBRA only. The stock level is set to the DTO's value, so when 5
        /// units join the 10 held, the DTO must carry 15.
        /// </summary>
        public void UpdateMaterialCantidad(Application.SQLResults.MaterialDTO DTO, ref MATERIAL Entity)
        {

            Entity.CANTIDAD = DTO.CANTIDAD;
            Entity.CODLIBRA = DTO.CODLIBRA;

        }

        /// <summary>
        /// Body identical to UpdateMaterialCantidad: the same two members, read from the same DTO
        /// type. Editing one method does not change the other.
        /// </summary>
        public void UpdateMaterialCompras(Application.SQLResults.MaterialDTO DTO, ref MATERIAL Entity)
        {

            Entity.CANTIDAD = DTO.CANTIDAD;
            Entity.CODLIBRA = DTO.CODLIBRA;
        }

        /// <summary>
        /// Three-member copy; all three are replaced, CODCUOTA included.
        /// </summary>
        public void UpdateMatriculas2(Application.SQLResults.Matriculas2DTO DTO, ref MATRICULAS2 Entity)
        {

            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODCONCEPTO = DTO.CODCONCEPTO;
            Entity.CODCUOTA = DTO.CODCUOTA;
        }

        /// <summary>
        /// ULTRECIBO and RECIBO are both copied, and neither is derived from the other.
        /// </summary>
        public void UpdateMax_ultrecibo(Application.SQLResults.Max_ultreciboDTO DTO, ref MAX_ULTRECIBO Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODEMPRESA = DTO.CODEMPRESA;
            Entity.ULTRECIBO = DTO.ULTRECIBO;
            Entity.RECIBO = DTO.RECIBO;

        }

        /// <summary>
        /// Three-member copy of CODINSTALACION, CODMONITOR and NOMBRE.
        /// </summary>
        public void UpdateMonitores(Application.SQLResults.MonitoresDTO DTO, ref MONITORES Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODMONITOR = DTO.CODMONITOR;
            Entity.NOMBRE = DTO.NOMBRE;
        }

        /// <summary>
        /// Two-member copy of ID_BLOQUEO and DESCRIPCION.
        /// </summary>
        public void UpdateMotivosbloqueos(Application.SQLResults.MotivosbloqueosDTO DTO, ref MOTIVOSBLOQUEOS Entity)
        {
            Entity.ID_BLOQUEO = DTO.ID_BLOQUEO;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
        }

        /// <summary>
        /// Same four member names as UpdateMotivosdevolucionessepa below; each method writes to its
        /// own entity type.
        /// </summary>
        public void UpdateMotivosdevoluciones(Application.SQLResults.MotivosdevolucionesDTO DTO, ref MOTIVOSDEVOLUCIONES Entity)
        {
            Entity.CODDEVOLUCION = DTO.CODDEVOLUCION;
            Entity.MOTIVODEVOLUCION = DTO.MOTIVODEVOLUCION;
            Entity.MOSTRAR = DTO.MOSTRAR;
            Entity.CODDEVOLUCIONSEPA = DTO.CODDEVOLUCIONSEPA;
        }

        /// <summary>
        /// Mirror of UpdateMotivosdevoluciones for its own entity type.
        /// </summary>
        public void UpdateMotivosdevolucionessepa(Application.SQLResults.MotivosdevolucionessepaDTO DTO, ref MOTIVOSDEVOLUCIONESSEPA Entity)
        {
            Entity.CODDEVOLUCION = DTO.CODDEVOLUCION;
            Entity.MOTIVODEVOLUCION = DTO.MOTIVODEVOLUCION;
            Entity.MOSTRAR = DTO.MOSTRAR;
            Entity.CODDEVOLUCIONSEPA = DTO.CODDEVOLUCIONSEPA;
        }

        /// <summary>
        /// Three-member copy; ACCESO is stored as given.
        /// </summary>
        public void UpdateMotivosrect(Application.SQLResults.MotivosrectDTO DTO, ref MOTIVOSRECT Entity)
        {
            Entity.IDMOTIV = DTO.IDMOTIV;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.ACCESO = DTO.ACCESO;
        }

        /// <summary>
        /// DESCRIPCION and DESCRIPCION_PT are copied separately, with no fallback when one is
        /// empty.
        /// </summary>
        public void UpdateMotivos_bajas(Application.SQLResults.Motivos_bajasDTO DTO, ref MOTIVOS_BAJAS Entity)
        {
            Entity.MOTIVO = DTO.MOTIVO;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.DESCRIPCION_PT = DTO.DESCRIPCION_PT;
            Entity.VISIBLE = DTO.VISIBLE;
        }

        /// <summary>
        /// FECHA_INSERCION and FECHA_BAJA both come from the DTO.
        /// </summary>
        public void UpdateMotivos_bajas_abonados(Application.SQLResults.Motivos_bajas_abonadosDTO DTO, ref MOTIVOS_BAJAS_ABONADOS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.CODMOTIVO = DTO.CODMOTIVO;
            Entity.FECHA_INSERCION = DTO.FECHA_INSERCION;
            Entity.FECHA_BAJA = DTO.FECHA_BAJA;
        }

        /// <summary>
        /// IMPORTE is copied as given, not computed from CANTIDAD and PRECIO. A DTO with CANTIDAD
        /// 2, PRECIO 3 and IMPORTE 5 stores 5.
        /// </summary>
        public void UpdateMovtoscaja(Application.SQLResults.MovtoscajaDTO DTO, ref MOVTOSCAJA Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODEMPRESA = DTO.CODEMPRESA;
            Entity.NUMTICKET = DTO.NUMTICKET;
            Entity.FECHA = DTO.FECHA;
            Entity.APUNTE = DTO.APUNTE;
            Entity.CODCONCEPTO = DTO.CODCONCEPTO;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.CANTIDAD = DTO.CANTIDAD;
            Entity.PRECIO = DTO.PRECIO;
            Entity.IMPORTE = DTO.IMPORTE;
            Entity.CODDEPARTAMENTO = DTO.CODDEPARTAMENTO;
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.HORA = DTO.HORA;
            Entity.CODIGO = DTO.CODIGO;
            Entity.TICKETDEVOL = DTO.TICKETDEVOL;
            Entity.RECIBODEVOL = DTO.RECIBODEVOL;
            Entity.CODCAJA = DTO.CODCAJA;
            Entity.ENVIADO = DTO.ENVIADO;
            Entity.TPV = DTO.TPV;
        }

        /// <summary>
        /// Eight plain assignments; RECIBO and NUMTAQUILLA are stored as given.
        /// </summary>
        public void UpdateMovtoscargos(Application.SQLResults.MovtoscargosDTO DTO, ref MOVTOSCARGOS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.FECHA = DTO.FECHA;
            Entity.APUNTE = DTO.APUNTE;
            Entity.CODCARGO = DTO.CODCARGO;
            Entity.NUMTAQUILLA = DTO.NUMTAQUILLA;
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.RECIBO = DTO.RECIBO;
        }

        /// <summary>
        /// Full copy of purchase movements. UpdateMovtoscompras2 writes a subset, and
        /// UpdateMovtoscomprasImporte writes only IMPORTE.
        /// </summary>
        public void UpdateMovtoscompras(Application.SQLResults.MovtoscomprasDTO DTO, ref MOVTOSCOMPRAS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODEMPRESA = DTO.CODEMPRESA;
            Entity.NUMTICKET = DTO.NUMTICKET;
            Entity.FECHA = DTO.FECHA;
            Entity.APUNTE = DTO.APUNTE;
            Entity.CODCONCEPTO = DTO.CODCONCEPTO;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.IMPORTE = DTO.IMPORTE;
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.HORA = DTO.HORA;
            Entity.CODPROVEEDOR = DTO.CODPROVEEDOR;
            Entity.TICKETDEVOL = DTO.TICKETDEVOL;
            Entity.CODCAJA = DTO.CODCAJA;
            Entity.CODBANCO = DTO.CODBANCO;
            Entity.ACCION = DTO.ACCION;
            Entity.ENVIADO = DTO.ENVIADO;
        }


        /// <summary>
        /// Narrower copy without APUNTE, HORA, CODPROVEEDOR, TICKETDEVOL, CODBANCO or ENVIADO, so
        /// those keep their loaded values.
        /// </summary>
        public void UpdateMovtoscompras2(Application.SQLResults.MovtoscomprasDTO DTO, ref MOVTOSCOMPRAS Entity)
        {
            // Any exception thrown during the assignments is caught and discarded. Members
            // assigned before the failing one keep their new values, later ones keep their old
            // values, and the caller gets no error back.
            try
            {
                Entity.CODINSTALACION = DTO.CODINSTALACION;
                Entity.CODEMPRESA = DTO.CODEMPRESA;
                Entity.NUMTICKET = DTO.NUMTICKET;
                Entity.FECHA = DTO.FECHA;
                Entity.CODCONCEPTO = DTO.CODCONCEPTO;
                Entity.DESCRIPCION = DTO.DESCRIPCION;
                Entity.IMPORTE = DTO.IMPORTE;
                Entity.CODUSUARIO = DTO.CODUSUARIO;
                Entity.CODCAJA = DTO.CODCAJA;
                Entity.ACCION = DTO.ACCION;
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Writes IMPORTE only, inside the same catch-and-discard block as UpdateMovtoscompras2.
        /// </summary>
        public void UpdateMovtoscomprasImporte(Application.SQLResults.MovtoscomprasDTO DTO, ref MOVTOSCOMPRAS Entity)
        {
            try
            {
                Entity.IMPORTE = DTO.IMPORTE;
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// FECINSERCION, FECULTIMAMODIFICACION, USERINSERCION and USERULTIMAMODIFICACION all come
        /// from the DTO; none is stamped here.
        /// </summary>
        public void UpdateMovtoscuotas1(Application.SQLResults.Movtoscuotas1DTO DTO, ref MOVTOSCUOTAS1 Entity)
        {

            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.CODCUOTA = DTO.CODCUOTA;
            Entity.FECALTA = DTO.FECALTA;
            Entity.FECBAJA = DTO.FECBAJA;
            Entity.FECINSERCION = DTO.FECINSERCION;
            Entity.FECULTIMAMODIFICACION = DTO.FECULTIMAMODIFICACION;
            Entity.USERINSERCION = DTO.USERINSERCION;
            Entity.USERULTIMAMODIFICACION = DTO.USERULTIMAMODIFICACION;
            Entity.CODMOTIVO = DTO.CODMOTIVO;
            Entity.MOVIMIENTO = DTO.MOVIMIENTO;
        }

        /// <summary>
        /// Same assignments as UpdateCursos3t except ENVIADO, which this method leaves alone.
        /// </summary>
        public void UpdateMovtoscursos(Application.SQLResults.MovtoscursosDTO DTO, ref MOVTOSCURSOS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODCURSO = DTO.CODCURSO;
            Entity.CODIGO = DTO.CODIGO;
            Entity.FORMAPAGO = DTO.FORMAPAGO;
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.COBRADO = DTO.COBRADO;
            Entity.FECHACOBRO = DTO.FECHACOBRO;
            Entity.IMPORTE = DTO.IMPORTE;
            Entity.RECIBO = DTO.RECIBO;
            Entity.TICKET = DTO.TICKET;
            Entity.FECHAINSCRIP = DTO.FECHAINSCRIP;
            Entity.CODINSTALACIONCURSILLISTA = DTO.CODINSTALACIONCURSILLISTA;
            Entity.FECHAAVISOFALTA = DTO.FECHAAVISOFALTA;
            Entity.CONTADORFALTAS = DTO.CONTADORFALTAS;
            Entity.TIPO = DTO.TIPO;
            Entity.RENOVACION_AUTOMATICA = DTO.RENOVACION_AUTOMATICA;
        }

        /// <summary>
        /// ANT and POST are both copied from the DTO. This method does not read the entity's
        /// current value to fill ANT.
        /// </summary>
        public void UpdateMovtosdatos(Application.SQLResults.MovtosdatosDTO DTO, ref MOVTOSDATOS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.CAMPO = DTO.CAMPO;
            Entity.FECHA = DTO.FECHA;
            Entity.ANT = DTO.ANT;
            Entity.POST = DTO.POST;
        }

        /// <summary>
        /// Five plain assignments; IMPORTE and NUMRECIBO are stored as given.
        /// </summary>
        public void UpdateMovtosmatricula(Application.SQLResults.MovtosmatriculaDTO DTO, ref MOVTOSMATRICULA Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.FECHA = DTO.FECHA;
            Entity.IMPORTE = DTO.IMPORTE;
            Entity.NUMRECIBO = DTO.NUMRECIBO;
        }

        /// <summary>
        /// Four-member copy of the two ticket links and their identifiers.
        /// </summary>
        public void UpdateMovtostpv(Application.SQLResults.MovtostpvDTO DTO, ref MOVTOSTPV Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODEMPRESA = DTO.CODEMPRESA;
            Entity.NTICKETMOVCAJA = DTO.NTICKETMOVCAJA;
            Entity.NTICKETMOVCOMPRA = DTO.NTICKETMOVCOMPRA;
        }

        /// <summary>
        /// Three-member copy; PASSWORD is stored as the DTO holds it.
        /// </summary>
        public void UpdateMundosms(Application.SQLResults.MundosmsDTO DTO, ref MUNDOSMS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.PASSWORD = DTO.PASSWORD;
        }

        /// <summary>
        /// Three-member copy of CODINSTALACION, CODNIVEL and DESCRIPCION.
        /// </summary>
        public void UpdateNiveles(Application.SQLResults.NivelesDTO DTO, ref NIVELES Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODNIVEL = DTO.CODNIVEL;
            Entity.DESCRIPCION = DTO.DESCRIPCION;

        }

        /// <summary>
        /// Two-member copy of NUMERO_SERIE and NOMBRE.
        /// </summary>
        public void UpdateNumeros_serie_imp(Application.SQLResults.Numeros_serie_impDTO DTO, ref NUMEROS_SERIE_IMP Entity)
        {
            Entity.NUMERO_SERIE = DTO.NUMERO_SERIE;
            Entity.NOMBRE = DTO.NOMBRE;
        }

        /// <summary>
        /// IDTRANSACCION, ENVIADO, FECHA and HORA are all taken from the DTO, not generated here.
        /// </summary>
        public void UpdatePagos_web(Application.SQLResults.Pagos_webDTO DTO, ref PAGOS_WEB Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODEMPRESA = DTO.CODEMPRESA;
            Entity.NUMTICKET = DTO.NUMTICKET;
            Entity.CODCONCEPTO = DTO.CODCONCEPTO;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.IMPORTE = DTO.IMPORTE;
            Entity.TICKETDEVOL = DTO.TICKETDEVOL;
            Entity.CODIGO = DTO.CODIGO;
            Entity.CODBANCO = DTO.CODBANCO;
            Entity.FECHA = DTO.FECHA;
            Entity.HORA = DTO.HORA;
            Entity.CENTRO_USUARIO = DTO.CENTRO_USUARIO;
            Entity.ENVIADO = DTO.ENVIADO;
            Entity.IDTRANSACCION = DTO.IDTRANSACCION;
        }

        /// <summary>
        /// Two-member copy of CLAVEPAIS and DESCRIPCION.
        /// </summary>
        public void UpdatePaises(Application.SQLResults.PaisesDTO DTO, ref PAISES Entity)
        {
            Entity.CLAVEPAIS = DTO.CLAVEPAIS;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
        }

        /// <summary>
        /// Three-member copy; VISIBLE is stored as given.
        /// </summary>
        public void UpdatePerfiles(Application.SQLResults.PerfilesDTO DTO, ref PERFILES Entity)
        {
            Entity.PERFIL = DTO.PERFIL;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.VISIBLE = DTO.VISIBLE;
        }

        /// <summary>
        /// Six plain assignments; ULTCONSULTA comes from the DTO.
        /// </summary>
        public void UpdatePerfilesaccesos(Application.SQLResults.PerfilesaccesosDTO DTO, ref PERFILESACCESOS Entity)
        {
            Entity.PERFIL = DTO.PERFIL;
            Entity.KEYMENU = DTO.KEYMENU;
            Entity.NOMBREMENU = DTO.NOMBREMENU;
            Entity.VISIBLE = DTO.VISIBLE;
            Entity.ULTCONSULTA = DTO.ULTCONSULTA;
            Entity.KEYMENU_POR = DTO.KEYMENU_POR;
        }

        /// <summary>
        /// RECHAZADO and MOTIVO are copied independently; nothing requires a MOTIVO when RECHAZADO
        /// is set.
        /// </summary>
        public void UpdatePeticionconceptos(Application.SQLResults.PeticionconceptosDTO DTO, ref PETICIONCONCEPTOS Entity)
        {
            Entity.FECHAENVIO = DTO.FECHAENVIO;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODEMPRESA = DTO.CODEMPRESA;
            Entity.CODCONCEPTO = DTO.CODCONCEPTO;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.PRECIO = DTO.PRECIO;
            Entity.DEPARTAMENTO = DTO.DEPARTAMENTO;
            Entity.CONCEPTO_ID = DTO.CONCEPTO_ID;
            Entity.TIPOIVA = DTO.TIPOIVA;
            Entity.CENTROCOSTE_LIBRA = DTO.CENTROCOSTE_LIBRA;
            Entity.FECHACONTABILIDAD = DTO.FECHACONTABILIDAD;
            Entity.CODAGRUPACION = DTO.CODAGRUPACION;
            Entity.RECHAZADO = DTO.RECHAZADO;
            Entity.MOTIVO = DTO.MOTIVO;
        }

        /// <summary>
        /// ID and ID_TITULAR both come from the DTO, so this can point the entry at a different
        /// ID_TITULAR. INSCRITO and FECHA_INSCRIPCION are also independent.
        /// </summary>
        public void UpdatePreinscripciones_familiares(Application.SQLResults.Preinscripciones_familiaresDTO DTO, ref PREINSCRIPCIONES_FAMILIARES Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.ID = DTO.ID;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.APELLIDOS = DTO.APELLIDOS;
            Entity.FECNACIM = DTO.FECNACIM;
            Entity.DNI = DTO.DNI;
            Entity.ID_TITULAR = DTO.ID_TITULAR;
            Entity.INSCRITO = DTO.INSCRITO;
            Entity.FECHA_PREINSCRIPCION = DTO.FECHA_PREINSCRIPCION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.SEXO = DTO.SEXO;
            Entity.CODCUOTA = DTO.CODCUOTA;
            Entity.FECHA_INSCRIPCION = DTO.FECHA_INSCRIPCION;
        }

        /// <summary>
        /// Long straight copy. The split account members and the CUENTAIBAN group are copied with
        /// no cross-check, and TITULAR and DNI_TITULAR are stored as given.
        /// </summary>
        public void UpdatePreinscripciones_web(Application.SQLResults.Preinscripciones_webDTO DTO, ref PREINSCRIPCIONES_WEB Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.ID = DTO.ID;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.APELLIDOS = DTO.APELLIDOS;
            Entity.DIRECCION = DTO.DIRECCION;
            Entity.NUMERO = DTO.NUMERO;
            Entity.PISO = DTO.PISO;
            Entity.POBLACION = DTO.POBLACION;
            Entity.CODPOSTAL = DTO.CODPOSTAL;
            Entity.TELEFONO1 = DTO.TELEFONO1;
            Entity.TELEFONO2 = DTO.TELEFONO2;
            Entity.EMAIL = DTO.EMAIL;
            Entity.CODBANCO = DTO.CODBANCO;
            Entity.CODAGENCIA = DTO.CODAGENCIA;
            Entity.DC = DTO.DC;
            Entity.CUENTA = DTO.CUENTA;
            Entity.TITULAR = DTO.TITULAR;
            Entity.DNI_TITULAR = DTO.DNI_TITULAR;
            Entity.DNI = DTO.DNI;
            Entity.FECHA_PREINSCRIPCION = DTO.FECHA_PREINSCRIPCION;
            Entity.FECHA_INSCRIPCION = DTO.FECHA_INSCRIPCION;
            Entity.CODCUOTA = DTO.CODCUOTA;
            Entity.FECNACIM = DTO.FECNACIM;
            Entity.CODEMPRESA = DTO.CODEMPRESA;
            Entity.PUBLICIDAD = DTO.PUBLICIDAD;
            Entity.SEXO = DTO.SEXO;
            Entity.FECAPLICACION = DTO.FECAPLICACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.CLAVEPAIS = DTO.CLAVEPAIS;
            Entity.CODCONTROL = DTO.CODCONTROL;
            Entity.CODCONTROLIBAN = DTO.CODCONTROLIBAN;
            Entity.CUENTAIBAN = DTO.CUENTAIBAN;
            Entity.CODPROFESION = DTO.CODPROFESION;
        }

        /// <summary>
        /// Three-member copy of CODINSTALACION, FECHA and RECIBOS.
        /// </summary>
        public void UpdatePresupuestos_abonados(Application.SQLResults.Presupuestos_abonadosDTO DTO, ref PRESUPUESTOS_ABONADOS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.FECHA = DTO.FECHA;
            Entity.RECIBOS = DTO.RECIBOS;
        }

        /// <summary>
        /// Two-member copy of CODPROFESION and DESCRIPCION.
        /// </summary>
        public void UpdateProfesiones(Application.SQLResults.ProfesionesDTO DTO, ref PROFESIONES Entity)
        {
            Entity.CODPROFESION = DTO.CODPROFESION;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
        }

        /// <summary>
        /// FECHA_INICIO and FECHA_FIN are copied with no ordering check, and CODAMIGO and
        /// ID_PROMO_AMIGO are stored as given.
        /// </summary>
        public void UpdatePromocion(Application.SQLResults.PromocionDTO DTO, ref PROMOCION Entity)
        {
            Entity.ID_PROMOCION = DTO.ID_PROMOCION;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.TIPO = DTO.TIPO;
            Entity.VISIBLE = DTO.VISIBLE;
            Entity.CODAMIGO = DTO.CODAMIGO;
            Entity.ID_PROMO_AMIGO = DTO.ID_PROMO_AMIGO;
            Entity.FECHA_INICIO = DTO.FECHA_INICIO;
            Entity.FECHA_FIN = DTO.FECHA_FIN;
            Entity.COMENTARIOS = DTO.COMENTARIOS;
        }

        /// <summary>
        /// Copies the promotion assignment while converting its numeric identifiers to decimal for
        /// the entity.
        /// </summary>
        public void UpdatePromociones_abonados(Application.SQLResults.Promociones_abonadosDTO DTO, ref PROMOCIONES_ABONADOS Entity)
        {
            // CODINSTALACION, CODIGO and ID_PROMOCION go through Convert.ToDecimal, which gives 0
            // for null and throws on a value it cannot convert. CODAMIGO and ID_PROMOCION_AMIGO
            // below keep null as null instead.
            Entity.CODINSTALACION = Convert.ToDecimal(DTO.CODINSTALACION);
            Entity.CODIGO = Convert.ToDecimal(DTO.CODIGO);
            Entity.ID_PROMOCION = Convert.ToDecimal(DTO.ID_PROMOCION);
            Entity.FECHA = DTO.FECHA;
            Entity.DOCUMENTO = DTO.DOCUMENTO;
            // With CODAMIGO null the entity gets null; with a value convertible to 25 it gets 25.
            // The same rule applies to ID_PROMOCION_AMIGO.
            Entity.CODAMIGO = DTO.CODAMIGO == null ? (decimal?)null : Convert.ToDecimal(DTO.CODAMIGO);
            Entity.ID_PROMOCION_AMIGO = DTO.ID_PROMOCION_AMIGO == null ? (decimal?)null : Convert.ToDecimal(DTO.ID_PROMOCION_AMIGO);
            Entity.TIPO = DTO.TIPO;

        }

        /// <summary>
        /// Two-member copy of ID_PROMOCION and CODINSTALACION.
        /// </summary>
        public void UpdatePromociones_instalaciones(Application.SQLResults.Promociones_instalacionesDTO DTO, ref PROMOCIONES_INSTALACIONES Entity)
        {
            Entity.ID_PROMOCION = DTO.ID_PROMOCION;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
        }

        /// <summary>
        /// FECHA_INSCRIPCION and FECAPLICACION are separate members, both copied as given.
        /// </summary>
        public void UpdatePromocion_alta_baja_cuotas(Application.SQLResults.Promocion_alta_baja_cuotasDTO DTO, ref PROMOCION_ALTA_BAJA_CUOTAS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.CODIGORELACION = DTO.CODIGORELACION;
            Entity.CODCUOTA = DTO.CODCUOTA;
            Entity.FECHA_INSCRIPCION = DTO.FECHA_INSCRIPCION;
            Entity.TIPO = DTO.TIPO;
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.FECAPLICACION = DTO.FECAPLICACION;

        }

        /// <summary>
        /// Two-member copy of CODIGO and PROMOCION.
        /// </summary>
        public void UpdatePromocion_conceptos(Application.SQLResults.Promocion_conceptosDTO DTO, ref PROMOCION_CONCEPTOS Entity)
        {
            Entity.CODIGO = DTO.CODIGO;
            Entity.PROMOCION = DTO.PROMOCION;
        }

        /// <summary>
        /// Four assignments, one of which converts ENVIADO to a nullable decimal.
        /// </summary>
        public void UpdateProveedores(Application.SQLResults.ProveedoresDTO DTO, ref PROVEEDORES Entity)
        {
            Entity.NIF = DTO.NIF;
            Entity.NOMBRE = DTO.NOMBRE;
            // ENVIADO keeps null as null and converts anything else with Convert.ToDecimal. A DTO
            // value convertible to 1 stores 1, and one that cannot be converted throws.
            Entity.ENVIADO = DTO.ENVIADO==null? (decimal?) null : Convert.ToDecimal(DTO.ENVIADO); 
            Entity.VISIBLE = DTO.VISIBLE;

        }

        public void UpdateProvincias(Application.SQLResults.ProvinciasDTO DTO, ref PROVINCIAS Entity)
        {
            Entity.CODPROVINCIA = DTO.CODPROVINCIA;
            Entity.PROVINCIA = DTO.PROVINCIA;
        }

        /// <summary>
        /// MINUTOSCOMPRADOS and MINUTOSPENDIENTES are copied as given; the pending value is not
        /// derived from the purchased one here.
        /// </summary>
        public void UpdatePt(Application.SQLResults.PtDTO DTO, ref PT Entity)
        {
            Entity.ID = DTO.ID;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.NUMTICKET = DTO.NUMTICKET;
            Entity.MINUTOSCOMPRADOS = DTO.MINUTOSCOMPRADOS;
            Entity.MINUTOSPENDIENTES = DTO.MINUTOSPENDIENTES;
            Entity.CODMONITOR = DTO.CODMONITOR;
            Entity.MONITOR = DTO.MONITOR;
            // FINALIZADO maps 1 to true and any other value to false, as ENVIADO does in
            // UpdateEmpresas; 0 and 2 both store false.
            Entity.FINALIZADO = DTO.FINALIZADO == 1 ? true : false;
            Entity.FECHA = DTO.FECHA;
            Entity.CODEMPRESA = DTO.CODEMPRESA;
            Entity.CODCONCEPTO = DTO.CODCONCEPTO;
            Entity.FECHA2 = DTO.FECHA2;
        }

        /// <summary>
        /// Full receipt copy with 22 members. UpdateRecibos_gesport stops at MANDATO, and
        /// UpdateTemp_recibos and UpdateTemp_recibos_gesport stop at DESCRIPCION4, so in those
        /// methods the later members keep their loaded values.
        /// </summary>
        public void UpdateRecibos(Application.SQLResults.RecibosDTO DTO, ref RECIBOS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.NUMRECIBO = DTO.NUMRECIBO;
            Entity.FECHA = DTO.FECHA;
            Entity.CODIGO = DTO.CODIGO;
            Entity.DESCRIPCION1 = DTO.DESCRIPCION1;
            Entity.DESCRIPCION2 = DTO.DESCRIPCION2;
            Entity.DESCRIPCION3 = DTO.DESCRIPCION3;
            Entity.IMPORTE1 = DTO.IMPORTE1;
            Entity.IMPORTE2 = DTO.IMPORTE2;
            Entity.IMPORTE3 = DTO.IMPORTE3;
            // IMPORTE is copied alongside IMPORTE1 to IMPORTE4 and is not summed from them. A DTO
            // whose parts add up to 30 but whose IMPORTE says 25 stores 25.
            Entity.IMPORTE = DTO.IMPORTE;
            Entity.CODDEVOLUCION = DTO.CODDEVOLUCION;
            Entity.CODEMPRESA = DTO.CODEMPRESA;
            Entity.MODIFICADO = DTO.MODIFICADO;
            Entity.ENVIADO = DTO.ENVIADO;
            Entity.IMPORTE4 = DTO.IMPORTE4;
            Entity.DESCRIPCION4 = DTO.DESCRIPCION4;
            Entity.CODDEVOLUCIONSEPA = DTO.CODDEVOLUCIONSEPA;
            Entity.IDTRANSACCION = DTO.IDTRANSACCION;
            // MANDATO, IMP_DESCUENTO1 and AGRUPACION_RECIBO are stored as given, with no lookup
            // into the member record.
            Entity.MANDATO = DTO.MANDATO;
            Entity.IMP_DESCUENTO1 = DTO.IMP_DESCUENTO1;
            Entity.AGRUPACION_RECIBO = DTO.AGRUPACION_RECIBO;
        }

        /// <summary>
        /// Same ten assignments as UpdateRecibos_detalles, UpdateRecibos_detalles_cursos and
        /// UpdateTmp_recibos_detalles, each applied to its own entity type.
        /// </summary>
        public void UpdateRecibosdetallesmayo(Application.SQLResults.RecibosdetallesmayoDTO DTO, ref RECIBOSDETALLESMAYO Entity)
        {
            Entity.ID = DTO.ID;
            Entity.FECHA_EMISION = DTO.FECHA_EMISION;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.TIPO = DTO.TIPO;
            Entity.CODIGO_TITULAR = DTO.CODIGO_TITULAR;
            Entity.CODEMPRESA = DTO.CODEMPRESA;
            Entity.NUMRECIBO = DTO.NUMRECIBO;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.IMPORTE = DTO.IMPORTE;
        }

        /// <summary>
        /// Six plain assignments; IDMOTIV is stored as given.
        /// </summary>
        public void UpdateRecibosrect(Application.SQLResults.RecibosrectDTO DTO, ref RECIBOSRECT Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.NUMRECIBO = DTO.NUMRECIBO;
            Entity.FECHA = DTO.FECHA;
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.IDMOTIV = DTO.IDMOTIV;
        }

        /// <summary>
        /// Five plain assignments; FECHA comes from the DTO.
        /// </summary>
        public void UpdateRecibosremesables(Application.SQLResults.RecibosremesablesDTO DTO, ref RECIBOSREMESABLES Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.NUMRECIBO = DTO.NUMRECIBO;
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.FECHA = DTO.FECHA;
        }

        /// <summary>
        /// Ten-member detail copy, matching UpdateRecibosdetallesmayo.
        /// </summary>
        public void UpdateRecibos_detalles(Application.SQLResults.Recibos_detallesDTO DTO, ref RECIBOS_DETALLES Entity)
        {
            Entity.ID = DTO.ID;
            Entity.FECHA_EMISION = DTO.FECHA_EMISION;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.TIPO = DTO.TIPO;
            Entity.CODIGO_TITULAR = DTO.CODIGO_TITULAR;
            Entity.CODEMPRESA = DTO.CODEMPRESA;
            Entity.NUMRECIBO = DTO.NUMRECIBO;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.IMPORTE = DTO.IMPORTE;
        }

        /// <summary>
        /// Ten-member detail copy, matching UpdateRecibos_detalles.
        /// </summary>
        public void UpdateRecibos_detalles_cursos(Application.SQLResults.Recibos_detalles_cursosDTO DTO, ref RECIBOS_DETALLES_CURSOS Entity)
        {
            Entity.ID = DTO.ID;
            Entity.FECHA_EMISION = DTO.FECHA_EMISION;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.TIPO = DTO.TIPO;
            Entity.CODIGO_TITULAR = DTO.CODIGO_TITULAR;
            Entity.CODEMPRESA = DTO.CODEMPRESA;
            Entity.NUMRECIBO = DTO.NUMRECIBO;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.IMPORTE = DTO.IMPORTE;
        }

        /// <summary>
        /// Same receipt members as UpdateRecibos up to MANDATO; IMP_DESCUENTO1 and
        /// AGRUPACION_RECIBO are not written.
        /// </summary>
        public void UpdateRecibos_gesport(Application.SQLResults.Recibos_gesportDTO DTO, ref RECIBOS_GESPORT Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.NUMRECIBO = DTO.NUMRECIBO;
            Entity.FECHA = DTO.FECHA;
            Entity.CODIGO = DTO.CODIGO;
            Entity.DESCRIPCION1 = DTO.DESCRIPCION1;
            Entity.DESCRIPCION2 = DTO.DESCRIPCION2;
            Entity.DESCRIPCION3 = DTO.DESCRIPCION3;
            Entity.IMPORTE1 = DTO.IMPORTE1;
            Entity.IMPORTE2 = DTO.IMPORTE2;
            Entity.IMPORTE3 = DTO.IMPORTE3;
            Entity.IMPORTE = DTO.IMPORTE;
            Entity.CODDEVOLUCION = DTO.CODDEVOLUCION;
            Entity.CODEMPRESA = DTO.CODEMPRESA;
            Entity.MODIFICADO = DTO.MODIFICADO;
            Entity.ENVIADO = DTO.ENVIADO;
            Entity.IMPORTE4 = DTO.IMPORTE4;
            Entity.DESCRIPCION4 = DTO.DESCRIPCION4;
            Entity.CODDEVOLUCIONSEPA = DTO.CODDEVOLUCIONSEPA;
            Entity.IDTRANSACCION = DTO.IDTRANSACCION;
            Entity.MANDATO = DTO.MANDATO;
        }

        /// <summary>
        /// Seven plain assignments; URL and TIPO_SUBIDA are stored as given.
        /// </summary>
        public void UpdateRegistros(Application.SQLResults.RegistrosDTO DTO, ref REGISTROS Entity)
        {
            Entity.ID = DTO.ID;
            Entity.FECHA = DTO.FECHA;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.TIPO = DTO.TIPO;
            Entity.TIPO_SUBIDA = DTO.TIPO_SUBIDA;
            Entity.URL = DTO.URL;
        }

        /// <summary>
        /// DIFERENCIAIMPORTE and DIFERENCIACANTIDAD are copied as given, with EXPLICACION.
        /// </summary>
        public void UpdateRegularizacion(Application.SQLResults.RegularizacionDTO DTO, ref REGULARIZACION Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.FECHA = DTO.FECHA;
            Entity.DIFERENCIAIMPORTE = DTO.DIFERENCIAIMPORTE;
            Entity.DIFERENCIACANTIDAD = DTO.DIFERENCIACANTIDAD;
            Entity.EXPLICACION = DTO.EXPLICACION;
        }

        /// <summary>
        /// DIFERENCIA is stored as given; this method does not touch any MATERIAL entity.
        /// </summary>
        public void UpdateRegularizacionmaterial(Application.SQLResults.RegularizacionmaterialDTO DTO, ref REGULARIZACIONMATERIAL Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.HORA = DTO.HORA;
            Entity.CODMATERIAL = DTO.CODMATERIAL;
            Entity.CODLIBRA = DTO.CODLIBRA;
            Entity.DIFERENCIA = DTO.DIFERENCIA;
            Entity.MOTIVO = DTO.MOTIVO;
            Entity.FECHA = DTO.FECHA;
        }

        /// <summary>
        /// Same 17 enrolment assignments as UpdateCursos3t.
        /// </summary>
        public void UpdateRemesacursos(Application.SQLResults.RemesacursosDTO DTO, ref REMESACURSOS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODCURSO = DTO.CODCURSO;
            Entity.CODIGO = DTO.CODIGO;
            Entity.FORMAPAGO = DTO.FORMAPAGO;
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.COBRADO = DTO.COBRADO;
            Entity.FECHACOBRO = DTO.FECHACOBRO;
            Entity.IMPORTE = DTO.IMPORTE;
            Entity.RECIBO = DTO.RECIBO;
            Entity.TICKET = DTO.TICKET;
            Entity.ENVIADO = DTO.ENVIADO;
            Entity.FECHAINSCRIP = DTO.FECHAINSCRIP;
            Entity.CODINSTALACIONCURSILLISTA = DTO.CODINSTALACIONCURSILLISTA;
            Entity.FECHAAVISOFALTA = DTO.FECHAAVISOFALTA;
            Entity.CONTADORFALTAS = DTO.CONTADORFALTAS;
            Entity.TIPO = DTO.TIPO;
            Entity.RENOVACION_AUTOMATICA = DTO.RENOVACION_AUTOMATICA;
        }

        /// <summary>
        /// A wide row mixing course, fee and contact members. EMAIL and the two phone members are
        /// copied into this row, not looked up. EDAD is copied, not computed.
        /// </summary>
        public void UpdateRenovacioncursos(Application.SQLResults.RenovacioncursosDTO DTO, ref RENOVACIONCURSOS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODCURSO_NUEVO = DTO.CODCURSO_NUEVO;
            Entity.CODIGO = DTO.CODIGO;
            Entity.FORMAPAGO = DTO.FORMAPAGO;
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.COBRADO = DTO.COBRADO;
            Entity.FECHACOBRO = DTO.FECHACOBRO;
            Entity.IMPORTE = DTO.IMPORTE;
            Entity.RECIBO = DTO.RECIBO;
            Entity.TICKET = DTO.TICKET;
            Entity.ENVIADO = DTO.ENVIADO;
            Entity.FECHAINSCRIP = DTO.FECHAINSCRIP;
            Entity.CODINSTALACIONCURSILLISTA = DTO.CODINSTALACIONCURSILLISTA;
            Entity.CURSILLISTA = DTO.CURSILLISTA;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.PLAZAS = DTO.PLAZAS;
            Entity.CODCURSO_ANTIGUO = DTO.CODCURSO_ANTIGUO;
            Entity.EDAD = DTO.EDAD;
            Entity.FECBAJA = DTO.FECBAJA;
            Entity.CUOTA = DTO.CUOTA;
            Entity.CODCUOTA = DTO.CODCUOTA;
            Entity.CARGADO = DTO.CARGADO;
            Entity.RENOVACION_AUTOMATICA = DTO.RENOVACION_AUTOMATICA;
            Entity.CODIGORELACION = DTO.CODIGORELACION;
            Entity.EMAIL = DTO.EMAIL;
            Entity.TELEFONO1 = DTO.TELEFONO1;
            Entity.TELEFONO2 = DTO.TELEFONO2;
            Entity.TIPO = DTO.TIPO;
        }

        /// <summary>
        /// Eight plain assignments; FECHA_INSERCION comes from the DTO.
        /// </summary>
        public void UpdateResumenbajasprevistasporimpago(Application.SQLResults.ResumenbajasprevistasporimpagoDTO DTO, ref RESUMENBAJASPREVISTASPORIMPAGO Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.APELLIDOS = DTO.APELLIDOS;
            Entity.FECALTA = DTO.FECALTA;
            Entity.TELEFONO1 = DTO.TELEFONO1;
            Entity.TELEFONO2 = DTO.TELEFONO2;
            Entity.FECHA_INSERCION = DTO.FECHA_INSERCION;
        }

        /// <summary>
        /// Three-member copy; TOTAL is stored as given.
        /// </summary>
        public void UpdateResumenbajasprevistasres(Application.SQLResults.ResumenbajasprevistasresDTO DTO, ref RESUMENBAJASPREVISTASRES Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.TOTAL = DTO.TOTAL;
            Entity.FECHA_INSERCION = DTO.FECHA_INSERCION;
        }

        /// <summary>
        /// Each DESV member is copied rather than derived from its current and _ANT pair. For
        /// example, ALTAS 12 and ALTAS_ANT 10 leave DESV_ALTAS at whatever the DTO holds.
        /// </summary>
        public void UpdateResumencentros(Application.SQLResults.ResumencentrosDTO DTO, ref RESUMENCENTROS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.ALTAS = DTO.ALTAS;
            Entity.BAJAS = DTO.BAJAS;
            Entity.RECIBOS = DTO.RECIBOS;
            Entity.ABONADOS = DTO.ABONADOS;
            Entity.CURSILLISTAS = DTO.CURSILLISTAS;
            Entity.FECHA_INSERCION = DTO.FECHA_INSERCION;
            Entity.VENTAS = DTO.VENTAS;
            Entity.ALTAS_ANT = DTO.ALTAS_ANT;
            Entity.BAJAS_ANT = DTO.BAJAS_ANT;
            Entity.RECIBOS_ANT = DTO.RECIBOS_ANT;
            Entity.ABONADOS_ANT = DTO.ABONADOS_ANT;
            Entity.CURSILLISTAS_ANT = DTO.CURSILLISTAS_ANT;
            Entity.VENTAS_ANT = DTO.VENTAS_ANT;
            Entity.DESV_ALTAS = DTO.DESV_ALTAS;
            Entity.DESV_BAJAS = DTO.DESV_BAJAS;
            Entity.DESV_ABON = DTO.DESV_ABON;
            Entity.DESV_CURS = DTO.DESV_CURS;
            Entity.DESV_VENT = DTO.DESV_VENT;
            Entity.DESV_RECIBOS = DTO.DESV_RECIBOS;
        }

        /// <summary>
        /// FALTAS and ASISTENCIAS are copied separately from DIAS_CURSO, and none is derived from
        /// the others. EMAIL_ENVIADO and FECHA_HORA_ENVIO are stored as given.
        /// </summary>
        public void UpdateResumenfaltascursillistas(Application.SQLResults.ResumenfaltascursillistasDTO DTO, ref RESUMENFALTASCURSILLISTAS Entity)
        {
            Entity.FECHA = DTO.FECHA;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.INSTALACION = DTO.INSTALACION;
            Entity.CODCURSO = DTO.CODCURSO;
            Entity.CURSO = DTO.CURSO;
            Entity.MONITOR = DTO.MONITOR;
            Entity.CODIGO = DTO.CODIGO;
            Entity.CURSILLISTA = DTO.CURSILLISTA;
            Entity.DIAS_CURSO = DTO.DIAS_CURSO;
            Entity.ASISTENCIAS = DTO.ASISTENCIAS;
            Entity.FALTAS = DTO.FALTAS;
            Entity.TELEFONO = DTO.TELEFONO;
            Entity.EMAIL_ENVIADO = DTO.EMAIL_ENVIADO;
            Entity.ULTIMO_AVISO = DTO.ULTIMO_AVISO;
            Entity.FECHA_HORA_ENVIO = DTO.FECHA_HORA_ENVIO;
        }

        /// <summary>
        /// Eight plain assignments; FECHAINICIO and FECHADEVOLUCION are copied with no ordering
        /// check.
        /// </summary>
        public void UpdateRetiradasefectivo(Application.SQLResults.RetiradasefectivoDTO DTO, ref RETIRADASEFECTIVO Entity)
        {
            Entity.DNI = DTO.DNI;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.CONCEPTO = DTO.CONCEPTO;
            Entity.IMPORTE = DTO.IMPORTE;
            Entity.FECHAINICIO = DTO.FECHAINICIO;
            Entity.FECHADEVOLUCION = DTO.FECHADEVOLUCION;
            Entity.CODCAJA = DTO.CODCAJA;
            Entity.CODUSUARIO = DTO.CODUSUARIO;
        }

        /// <summary>
        /// Four-member copy; FECHA_GRABACION and USUARIO come from the DTO.
        /// </summary>
        public void UpdateRevisioncuotas(Application.SQLResults.RevisioncuotasDTO DTO, ref REVISIONCUOTAS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.FECHA_GRABACION = DTO.FECHA_GRABACION;
            Entity.USUARIO = DTO.USUARIO;
        }

        /// <summary>
        /// Three-member copy of NOMBRE, APELLIDOS and DNI.
        /// </summary>
        public void UpdateRobinsons(Application.SQLResults.RobinsonsDTO DTO, ref ROBINSONS Entity)
        {
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.APELLIDOS = DTO.APELLIDOS;
            Entity.DNI = DTO.DNI;
        }

        /// <summary>
        /// Two-member copy of COD_ROL and DESCRIPCION.
        /// </summary>
        public void UpdateRoles(Application.SQLResults.RolesDTO DTO, ref ROLES Entity)
        {
            Entity.COD_ROL = DTO.COD_ROL;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
        }

        /// <summary>
        /// SALDO replaces the stored value outright, as in UpdateEmpresasSaldo.
        /// </summary>
        public void UpdateSaldosempresas(Application.SQLResults.SaldosempresasDTO DTO, ref SALDOSEMPRESAS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODEMPRESA = DTO.CODEMPRESA;
            Entity.FECHA = DTO.FECHA;
            Entity.SALDO = DTO.SALDO;
        }

        /// <summary>
        /// Six plain assignments; ESTADO and FECENV are stored as given.
        /// </summary>
        public void UpdateSms(Application.SQLResults.SmsDTO DTO, ref SMS Entity)
        {
            Entity.FECENV = DTO.FECENV;
            Entity.CODIGO = DTO.CODIGO;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.ID = DTO.ID;
            Entity.MOVIL = DTO.MOVIL;
            Entity.ESTADO = DTO.ESTADO;
        }

        /// <summary>
        /// PRECIOCOMPRA, VISIBLE and ALMACEN are copied as given.
        /// </summary>
        public void UpdateStock_codlibra(Application.SQLResults.Stock_codlibraDTO DTO, ref STOCK_CODLIBRA Entity)
        {
            Entity.CODLIBRA = DTO.CODLIBRA;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.PRECIOCOMPRA = DTO.PRECIOCOMPRA;
            Entity.VISIBLE = DTO.VISIBLE;
            Entity.ALMACEN = DTO.ALMACEN;
        }

        /// <summary>
        /// CODAGENCIA and CODSUCURSAL are separate members, both copied.
        /// </summary>
        public void UpdateSucursales(Application.SQLResults.SucursalesDTO DTO, ref SUCURSALES Entity)
        {
            Entity.CODBANCO = DTO.CODBANCO;
            Entity.CODAGENCIA = DTO.CODAGENCIA;
            Entity.CODSUCURSAL = DTO.CODSUCURSAL;
            Entity.DIRECCION = DTO.DIRECCION;
            Entity.POBLACION = DTO.POBLACION;
            Entity.CPOSTAL = DTO.CPOSTAL;
            Entity.DC = DTO.DC;
        }

        /// <summary>
        /// Three-member copy; OBSERVACIONES is stored as given.
        /// </summary>
        public void UpdateTaquillas(Application.SQLResults.TaquillasDTO DTO, ref TAQUILLAS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.NUMTAQUILLA = DTO.NUMTAQUILLA;
            Entity.OBSERVACIONES = DTO.OBSERVACIONES;
        }

        /// <summary>
        /// TOKEN and FECHACADUCIDAD are copied as given, with no expiry check here.
        /// </summary>
        public void UpdateTarjetas(Application.SQLResults.TarjetasDTO DTO, ref TARJETAS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.TOKEN = DTO.TOKEN;
            Entity.FECHACADUCIDAD = DTO.FECHACADUCIDAD;
            Entity.CODIGOEMPRESA = DTO.CODIGOEMPRESA;
        }

        /// <summary>
        /// Five-member copy into this temporary member table. Apart from CODINSTALACION, no
        /// identifier is written.
        /// </summary>
        public void UpdateTemp_abonados_020517(Application.SQLResults.Temp_abonados_020517DTO DTO, ref TEMP_ABONADOS_020517 Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODCUOTA = DTO.CODCUOTA;
            Entity.CURSILLISTA = DTO.CURSILLISTA;
            Entity.FECALTA = DTO.FECALTA;
            Entity.FECBAJA = DTO.FECBAJA;
        }

        /// <summary>
        /// Same member list as UpdateCaptura_datos_titular minus NUMTARJETA, CADUCIDADTARJETA and
        /// FORMAPAGO.
        /// </summary>
        public void UpdateTemp_actualizar(Application.SQLResults.Temp_actualizarDTO DTO, ref TEMP_ACTUALIZAR Entity)
        {
            Entity.ID = DTO.ID;
            Entity.FECHAREP = DTO.FECHAREP;
            Entity.FECHA_APLICACION = DTO.FECHA_APLICACION;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.NUMTICKET = DTO.NUMTICKET;
            Entity.TIPO = DTO.TIPO;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.APELLIDOS = DTO.APELLIDOS;
            Entity.DNI = DTO.DNI;
            Entity.FECHANACIMIENTO = DTO.FECHANACIMIENTO;
            Entity.DIRECCION = DTO.DIRECCION;
            Entity.CODPOSTAL = DTO.CODPOSTAL;
            Entity.POBLACION = DTO.POBLACION;
            Entity.TELEFONO1 = DTO.TELEFONO1;
            Entity.EMAIL = DTO.EMAIL;
            Entity.CODCUOTA = DTO.CODCUOTA;
            Entity.CODBANCO = DTO.CODBANCO;
            Entity.CODAGENCIA = DTO.CODAGENCIA;
            Entity.DC = DTO.DC;
            Entity.CUENTA = DTO.CUENTA;
            Entity.SEXO = DTO.SEXO;
            Entity.CLAVEPAIS = DTO.CLAVEPAIS;
            Entity.CODCONTROL = DTO.CODCONTROL;
            Entity.TELEFONO2 = DTO.TELEFONO2;
            Entity.PUBLICIDAD = DTO.PUBLICIDAD;
            Entity.INSCRITO = DTO.INSCRITO;
            Entity.MOTIVO = DTO.MOTIVO;
            Entity.CODPROFESION = DTO.CODPROFESION;
            Entity.ALTABAJA = DTO.ALTABAJA;
            Entity.FECHA_CANCELACION = DTO.FECHA_CANCELACION;
            Entity.CODIGORELACION = DTO.CODIGORELACION;
            Entity.SNUEVACUOTA = DTO.SNUEVACUOTA;
            Entity.VISIBLE = DTO.VISIBLE;
            Entity.CODPROMOCION = DTO.CODPROMOCION;
            Entity.CUENTA1 = DTO.CUENTA1;
            Entity.CC = DTO.CC;
        }

        /// <summary>
        /// Four-member copy of ID, CODIGO, CODCUOTA and CODINSTALACION.
        /// </summary>
        public void UpdateTemp_actualizar2(Application.SQLResults.Temp_actualizar2DTO DTO, ref TEMP_ACTUALIZAR2 Entity)
        {
            Entity.ID = DTO.ID;
            Entity.CODIGO = DTO.CODIGO;
            Entity.CODCUOTA = DTO.CODCUOTA;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
        }

        /// <summary>
        /// PORCENTAJE is copied, not derived from INSCRITOS and PLAZAS, so the DTO must already
        /// carry it.
        /// </summary>
        public void UpdateTemp_altascursosporcentro(Application.SQLResults.Temp_altascursosporcentroDTO DTO, ref TEMP_ALTASCURSOSPORCENTRO Entity)
        {
            Entity.INSTALACION = DTO.INSTALACION;
            Entity.INSCRITOS = DTO.INSCRITOS;
            Entity.PLAZAS = DTO.PLAZAS;
            Entity.PORCENTAJE = DTO.PORCENTAJE;
        }

        /// <summary>
        /// Holds two sets of contact and bank members, plain and with the _1 suffix. Both sets are
        /// copied independently, with no comparison between them.
        /// </summary>
        public void UpdateTemp_capturas(Application.SQLResults.Temp_capturasDTO DTO, ref TEMP_CAPTURAS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.APELLIDOS = DTO.APELLIDOS;
            Entity.DIRECCION = DTO.DIRECCION;
            Entity.CODPOSTAL = DTO.CODPOSTAL;
            Entity.POBLACION = DTO.POBLACION;
            Entity.TELEFONO1 = DTO.TELEFONO1;
            Entity.TELEFONO2 = DTO.TELEFONO2;
            Entity.EMAIL = DTO.EMAIL;
            Entity.CODCUOTA = DTO.CODCUOTA;
            Entity.CODCONTROL = DTO.CODCONTROL;
            Entity.CUENTAIBAN = DTO.CUENTAIBAN;
            Entity.DIRECCION_1 = DTO.DIRECCION_1;
            Entity.CODPOSTAL_1 = DTO.CODPOSTAL_1;
            Entity.POBLACION_1 = DTO.POBLACION_1;
            Entity.TELEFONO1_1 = DTO.TELEFONO1_1;
            Entity.TELEFONO2_1 = DTO.TELEFONO2_1;
            Entity.EMAIL_1 = DTO.EMAIL_1;
            Entity.CODCUOTA_1 = DTO.CODCUOTA_1;
            Entity.CODCONTROL_1 = DTO.CODCONTROL_1;
            Entity.CUENTAIBAN_1 = DTO.CUENTAIBAN_1;
            Entity.FECBAJA_1 = DTO.FECBAJA_1;
            Entity.FECALTA = DTO.FECALTA;
            Entity.CODIGO_AB = DTO.CODIGO_AB;
            Entity.INSTALACION = DTO.INSTALACION;
        }

        /// <summary>
        /// Same six assignments as UpdateCaptura_firmas_subidos, applied to its own entity type.
        /// </summary>
        public void UpdateTemp_captura_firmas_subidos(Application.SQLResults.Temp_captura_firmas_subidosDTO DTO, ref TEMP_CAPTURA_FIRMAS_SUBIDOS Entity)
        {
            Entity.ID = DTO.ID;
            Entity.FECHAIMPRESION = DTO.FECHAIMPRESION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.FECHAFIRMA = DTO.FECHAFIRMA;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.TIPO = DTO.TIPO;
        }

        /// <summary>
        /// Single-member copy of CODIGO.
        /// </summary>
        public void UpdateTemp_codigos(Application.SQLResults.Temp_codigosDTO DTO, ref TEMP_CODIGOS Entity)
        {
            Entity.CODIGO = DTO.CODIGO;
        }

        /// <summary>
        /// Five-member copy; PRECIO and VISIBLE are stored as given.
        /// </summary>
        public void UpdateTemp_conceptos(Application.SQLResults.Temp_conceptosDTO DTO, ref TEMP_CONCEPTOS Entity)
        {
            Entity.CODCONCEPTO = DTO.CODCONCEPTO;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.PRECIO = DTO.PRECIO;
            Entity.VISIBLE = DTO.VISIBLE;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
        }

        /// <summary>
        /// NUEVO and ANT are both copied from the DTO.
        /// </summary>
        public void UpdateTemp_cur_lisboa(Application.SQLResults.Temp_cur_lisboaDTO DTO, ref TEMP_CUR_LISBOA Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.CODCURSO = DTO.CODCURSO;
            Entity.CURSILLISTA = DTO.CURSILLISTA;
            Entity.NUEVO = DTO.NUEVO;
            Entity.ANT = DTO.ANT;
        }

        /// <summary>
        /// Same three assignments as UpdateListadistribucion.
        /// </summary>
        public void UpdateTemp_lista_distribucion(Application.SQLResults.Temp_lista_distribucionDTO DTO, ref TEMP_LISTA_DISTRIBUCION Entity)
        {
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.EMAIL = DTO.EMAIL;
            Entity.LISTADO = DTO.LISTADO;
        }

        /// <summary>
        /// EXISTE_FACTURA is copied as given; this method checks for no invoice.
        /// </summary>
        public void UpdateTemp_pago_recibo_tarjeta(Application.SQLResults.Temp_pago_recibo_tarjetaDTO DTO, ref TEMP_PAGO_RECIBO_TARJETA Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.FECHA = DTO.FECHA;
            Entity.NUMTICKET = DTO.NUMTICKET;
            Entity.RECIBODEVOL = DTO.RECIBODEVOL;
            Entity.DOCUMENTO = DTO.DOCUMENTO;
            Entity.EXISTE_FACTURA = DTO.EXISTE_FACTURA;
        }

        /// <summary>
        /// Receipt copy that stops at DESCRIPCION4. UpdateTemp_recibos_gesport below makes the
        /// identical assignments.
        /// </summary>
        public void UpdateTemp_recibos(Application.SQLResults.Temp_recibosDTO DTO, ref TEMP_RECIBOS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.NUMRECIBO = DTO.NUMRECIBO;
            Entity.FECHA = DTO.FECHA;
            Entity.CODIGO = DTO.CODIGO;
            Entity.DESCRIPCION1 = DTO.DESCRIPCION1;
            Entity.DESCRIPCION2 = DTO.DESCRIPCION2;
            Entity.DESCRIPCION3 = DTO.DESCRIPCION3;
            Entity.IMPORTE1 = DTO.IMPORTE1;
            Entity.IMPORTE2 = DTO.IMPORTE2;
            Entity.IMPORTE3 = DTO.IMPORTE3;
            Entity.IMPORTE = DTO.IMPORTE;
            Entity.CODDEVOLUCION = DTO.CODDEVOLUCION;
            Entity.CODEMPRESA = DTO.CODEMPRESA;
            Entity.MODIFICADO = DTO.MODIFICADO;
            Entity.ENVIADO = DTO.ENVIADO;
            Entity.IMPORTE4 = DTO.IMPORTE4;
            Entity.DESCRIPCION4 = DTO.DESCRIPCION4;
        }

        /// <summary>
        /// Mirror of UpdateTemp_recibos for its own entity type.
        /// </summary>
        public void UpdateTemp_recibos_gesport(Application.SQLResults.Temp_recibos_gesportDTO DTO, ref TEMP_RECIBOS_GESPORT Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.NUMRECIBO = DTO.NUMRECIBO;
            Entity.FECHA = DTO.FECHA;
            Entity.CODIGO = DTO.CODIGO;
            Entity.DESCRIPCION1 = DTO.DESCRIPCION1;
            Entity.DESCRIPCION2 = DTO.DESCRIPCION2;
            Entity.DESCRIPCION3 = DTO.DESCRIPCION3;
            Entity.IMPORTE1 = DTO.IMPORTE1;
            Entity.IMPORTE2 = DTO.IMPORTE2;
            Entity.IMPORTE3 = DTO.IMPORTE3;
            Entity.IMPORTE = DTO.IMPORTE;
            Entity.CODDEVOLUCION = DTO.CODDEVOLUCION;
            Entity.CODEMPRESA = DTO.CODEMPRESA;
            Entity.MODIFICADO = DTO.MODIFICADO;
            Entity.ENVIADO = DTO.ENVIADO;
            Entity.IMPORTE4 = DTO.IMPORTE4;
            Entity.DESCRIPCION4 = DTO.DESCRIPCION4;
        }

        /// <summary>
        /// Ten-member copy; PASSWORD and PUBLIC_ID are stored as the DTO holds them.
        /// </summary>
        public void UpdateTemp_peltetec_usuarios(Application.SQLResults.Temp_peltetec_usuariosDTO DTO, ref TEMP_PELTETEC_USUARIOS Entity)
        {
            Entity.CODIGO_SOCIO = DTO.CODIGO_SOCIO;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.APELLIDOS = DTO.APELLIDOS;
            Entity.TELEFONO1 = DTO.TELEFONO1;
            Entity.CODPOSTAL = DTO.CODPOSTAL;
            Entity.PASSWORD = DTO.PASSWORD;
            Entity.EMAIL = DTO.EMAIL;
            Entity.SEXO = DTO.SEXO;
            Entity.FECNACIM = DTO.FECNACIM;
            Entity.PUBLIC_ID = DTO.PUBLIC_ID;
        }

        /// <summary>
        /// Two-member copy of ACCESO and DESCRIPCION.
        /// </summary>
        public void UpdateTiposaccesos(Application.SQLResults.TiposaccesosDTO DTO, ref TIPOSACCESOS Entity)
        {
            Entity.ACCESO = DTO.ACCESO;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
        }

        /// <summary>
        /// Two-member copy of CODTIPO and DESCRIPCION.
        /// </summary>
        public void UpdateTiposcuotas(Application.SQLResults.TiposcuotasDTO DTO, ref TIPOSCUOTAS Entity)
        {
            Entity.CODTIPO = DTO.CODTIPO;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
        }

        /// <summary>
        /// Two-member copy of TIPO and DESCRIPCION.
        /// </summary>
        public void UpdateTipos_capturas(Application.SQLResults.Tipos_capturasDTO DTO, ref TIPOS_CAPTURAS Entity)
        {
            Entity.TIPO = DTO.TIPO;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
        }

        /// <summary>
        /// Named plain Update, so C# selects it by its Tipos_cursosDTO and TIPOS_CURSOS parameter
        /// types. Searching for a table-specific method name will not find it.
        /// </summary>
        public void Update(Application.SQLResults.Tipos_cursosDTO DTO, ref TIPOS_CURSOS Entity)
        {
            Entity.CODTIPO = DTO.CODTIPO;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.TIPO = DTO.TIPO;
            Entity.PRUEBA_NIVEL = DTO.PRUEBA_NIVEL;
        }

        /// <summary>
        /// Same three-member shape as the incidence lookups, keyed by TIPO.
        /// </summary>
        public void UpdateTipo_direcciones(Application.SQLResults.Tipo_direccionesDTO DTO, ref TIPO_DIRECCIONES Entity)
        {

            Entity.TIPO = DTO.TIPO;
            Entity.ES = DTO.ES;
            Entity.PT = DTO.PT;
        }

        /// <summary>
        /// Same three-member shape, keyed by TIPO_DOC.
        /// </summary>
        public void UpdateTipo_documentos(Application.SQLResults.Tipo_documentosDTO DTO, ref TIPO_DOCUMENTOS Entity)
        {

            Entity.TIPO_DOC = DTO.TIPO_DOC;
            Entity.ES = DTO.ES;
            Entity.PT = DTO.PT;
        }

        /// <summary>
        /// Same three-member shape, keyed by CODTIPO.
        /// </summary>
        public void UpdateTipo_incidencia(Application.SQLResults.Tipo_incidenciaDTO DTO, ref TIPO_INCIDENCIA Entity)
        {
                        
            Entity.CODTIPO = DTO.CODTIPO;
            Entity.ES = DTO.ES;
            Entity.PT = DTO.PT;
                     
        }

        /// <summary>
        /// Six plain assignments; TIPO is stored as given.
        /// </summary>
        public void UpdateTitulares_cuentas(Application.SQLResults.Titulares_cuentasDTO DTO, ref TITULARES_CUENTAS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.APELLIDOS = DTO.APELLIDOS;
            Entity.DNI = DTO.DNI;
            Entity.TIPO = DTO.TIPO;
        }

        /// <summary>
        /// Member copy matching UpdateAbonados up to FECHABLOQUEO. TIPO_DIRECCION, PISO, PUERTA,
        /// NUMERO, TIPO_DOC, RESTO_DIRECCION and PAGADO_CAJA are not written, so if the entity has
        /// those members they keep their loaded values.
        /// </summary>
        public void UpdateTmp_abonados(Application.SQLResults.Tmp_abonadosDTO DTO, ref TMP_ABONADOS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.APELLIDOS = DTO.APELLIDOS;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.DIRECCION = DTO.DIRECCION;
            Entity.POBLACION = DTO.POBLACION;
            Entity.CODPOSTAL = DTO.CODPOSTAL;
            Entity.CODPROVINCIA = DTO.CODPROVINCIA;
            Entity.CODBANCO = DTO.CODBANCO;
            Entity.CODAGENCIA = DTO.CODAGENCIA;
            Entity.DC = DTO.DC;
            Entity.CUENTA = DTO.CUENTA;
            Entity.TELEFONO1 = DTO.TELEFONO1;
            Entity.TELEFONO2 = DTO.TELEFONO2;
            Entity.DNI = DTO.DNI;
            Entity.EMAIL = DTO.EMAIL;
            Entity.PROFESION = DTO.PROFESION;
            Entity.CODCUOTA = DTO.CODCUOTA;
            Entity.FORMAPAGO = DTO.FORMAPAGO;
            Entity.CODIGORELACION = DTO.CODIGORELACION;
            Entity.FECNACIM = DTO.FECNACIM;
            Entity.FECALTA = DTO.FECALTA;
            Entity.FECBAJA = DTO.FECBAJA;
            Entity.SEXO = DTO.SEXO;
            Entity.CURSILLISTA = DTO.CURSILLISTA;
            Entity.CODNIVEL = DTO.CODNIVEL;
            Entity.PLANTILLA = DTO.PLANTILLA;
            Entity.CODTARJETA = DTO.CODTARJETA;
            Entity.MODIFICADO = DTO.MODIFICADO;
            Entity.ENVIADO = DTO.ENVIADO;
            Entity.PUBLICIDAD = DTO.PUBLICIDAD;
            Entity.OBSERVACIONES = DTO.OBSERVACIONES;
            Entity.FEC_MOD = DTO.FEC_MOD;
            Entity.FECMODIF = DTO.FECMODIF;
            Entity.CODPROFESION = DTO.CODPROFESION;
            Entity.CLAVEPAIS = DTO.CLAVEPAIS;
            Entity.CODCONTROL = DTO.CODCONTROL;
            Entity.MANDATO = DTO.MANDATO;
            Entity.FECHAFIRMA = DTO.FECHAFIRMA;
            Entity.FECALTARECIBOS = DTO.FECALTARECIBOS;
            Entity.IMP_DESCUENTO = DTO.IMP_DESCUENTO;
            Entity.VALIDADO = DTO.VALIDADO;
            Entity.CODCONTROLIBAN = DTO.CODCONTROLIBAN;
            Entity.CUENTAIBAN = DTO.CUENTAIBAN;
            Entity.FECMANDATO = DTO.FECMANDATO;
            Entity.NUMTARJETA = DTO.NUMTARJETA;
            Entity.CADUCIDADTARJETA = DTO.CADUCIDADTARJETA;
            Entity.NACIONALIDAD = DTO.NACIONALIDAD;
            Entity.FECHAADVERTENCIA = DTO.FECHAADVERTENCIA;
            Entity.FECHABLOQUEO = DTO.FECHABLOQUEO;
        }

        /// <summary>
        /// MES and ANO are copied with no range check, so a MES of 13 would be stored as given.
        /// </summary>
        public void UpdateTmp_lista_socios_comparativa(Application.SQLResults.Tmp_lista_socios_comparativaDTO DTO, ref TMP_LISTA_SOCIOS_COMPARATIVA Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.MES = DTO.MES;
            Entity.ANO = DTO.ANO;
            Entity.TOTAL = DTO.TOTAL;
            Entity.TIPO = DTO.TIPO;
        }

        /// <summary>
        /// Same 22 members as UpdateRecibos, with the last two in swapped order. Order has no
        /// effect because each assignment stands alone.
        /// </summary>
        public void UpdateTmp_recibos(Application.SQLResults.Tmp_recibosDTO DTO, ref TMP_RECIBOS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.NUMRECIBO = DTO.NUMRECIBO;
            Entity.FECHA = DTO.FECHA;
            Entity.CODIGO = DTO.CODIGO;
            Entity.DESCRIPCION1 = DTO.DESCRIPCION1;
            Entity.DESCRIPCION2 = DTO.DESCRIPCION2;
            Entity.DESCRIPCION3 = DTO.DESCRIPCION3;
            Entity.IMPORTE1 = DTO.IMPORTE1;
            Entity.IMPORTE2 = DTO.IMPORTE2;
            Entity.IMPORTE3 = DTO.IMPORTE3;
            Entity.IMPORTE = DTO.IMPORTE;
            Entity.CODDEVOLUCION = DTO.CODDEVOLUCION;
            Entity.CODEMPRESA = DTO.CODEMPRESA;
            Entity.MODIFICADO = DTO.MODIFICADO;
            Entity.ENVIADO = DTO.ENVIADO;
            Entity.IMPORTE4 = DTO.IMPORTE4;
            Entity.DESCRIPCION4 = DTO.DESCRIPCION4;
            Entity.CODDEVOLUCIONSEPA = DTO.CODDEVOLUCIONSEPA;
            Entity.IDTRANSACCION = DTO.IDTRANSACCION;
            Entity.MANDATO = DTO.MANDATO;
            Entity.AGRUPACION_RECIBO = DTO.AGRUPACION_RECIBO;
            Entity.IMP_DESCUENTO1 = DTO.IMP_DESCUENTO1;
        }

        /// <summary>
        /// Ten-member detail copy, matching UpdateRecibos_detalles.
        /// </summary>
        public void UpdateTmp_recibos_detalles(Application.SQLResults.Tmp_recibos_detallesDTO DTO, ref TMP_RECIBOS_DETALLES Entity)
        {
            Entity.ID = DTO.ID;
            Entity.FECHA_EMISION = DTO.FECHA_EMISION;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.TIPO = DTO.TIPO;
            Entity.CODIGO_TITULAR = DTO.CODIGO_TITULAR;
            Entity.CODEMPRESA = DTO.CODEMPRESA;
            Entity.NUMRECIBO = DTO.NUMRECIBO;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.IMPORTE = DTO.IMPORTE;
        }

        /// <summary>
        /// Two-member copy of CODIGO_PRODUCTOR and FECHA.
        /// </summary>
        public void UpdateTrabajadores_dias_efectivos(Application.SQLResults.Trabajadores_dias_efectivosDTO DTO, ref TRABAJADORES_DIAS_EFECTIVOS Entity)
        {
            Entity.CODIGO_PRODUCTOR = DTO.CODIGO_PRODUCTOR;
            Entity.FECHA = DTO.FECHA;
        }

        /// <summary>
        /// HORAS and IMPORTE are both copied; no rate is computed from them.
        /// </summary>
        public void UpdateTrabajadores_precios_pactados(Application.SQLResults.Trabajadores_precios_pactadosDTO DTO, ref TRABAJADORES_PRECIOS_PACTADOS Entity)
        {
            Entity.CODIGO_TRABAJADOR = DTO.CODIGO_TRABAJADOR;
            Entity.FECHA = DTO.FECHA;
            Entity.HORAS = DTO.HORAS;
            Entity.IMPORTE = DTO.IMPORTE;
        }

        /// <summary>
        /// Records CODCAJA1, CODCAJA2 and IMPORTE only. The SALDO of each CAJAS entity is not
        /// changed here, so UpdateCajas2 or UpdateCajas3 has to be called for that.
        /// </summary>
        public void UpdateTraspasocajas(Application.SQLResults.TraspasocajasDTO DTO, ref TRASPASOCAJAS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODCAJA1 = DTO.CODCAJA1;
            Entity.CODCAJA2 = DTO.CODCAJA2;
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.FECHA = DTO.FECHA;
            Entity.HORA = DTO.HORA;
            Entity.IMPORTE = DTO.IMPORTE;
        }

        /// <summary>
        /// ULTIMO_ACCESO1 and ULTIMO_ACCESO_HORA are replaced as given, with no check that the new
        /// value is later than the stored one.
        /// </summary>
        public void UpdateUltimo_acceso(Application.SQLResults.Ultimo_accesoDTO DTO, ref ULTIMO_ACCESO Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.ULTIMO_ACCESO1 = DTO.ULTIMO_ACCESO1;
            Entity.ULTIMO_ACCESO_HORA = DTO.ULTIMO_ACCESO_HORA;
        }

        /// <summary>
        /// UpdateUsos1 makes the same eight assignments, and UpdateUsos_log adds MENSAJE.
        /// </summary>
        public void UpdateUsos(Application.SQLResults.UsosDTO DTO, ref USOS Entity)
        {
            Entity.FECHA = DTO.FECHA;
            Entity.IDACTIV = DTO.IDACTIV;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.ASISTENCIA = DTO.ASISTENCIA;
            Entity.IDMONITOR = DTO.IDMONITOR;
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.FECHAINTRO = DTO.FECHAINTRO;
            Entity.FECHAINSERCION = DTO.FECHAINSERCION;
        }

        /// <summary>
        /// Mirror of UpdateUsos for its own entity type.
        /// </summary>
        public void UpdateUsos1(Application.SQLResults.Usos1DTO DTO, ref USOS1 Entity)
        {
            Entity.FECHA = DTO.FECHA;
            Entity.IDACTIV = DTO.IDACTIV;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.ASISTENCIA = DTO.ASISTENCIA;
            Entity.IDMONITOR = DTO.IDMONITOR;
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.FECHAINTRO = DTO.FECHAINTRO;
            Entity.FECHAINSERCION = DTO.FECHAINSERCION;
        }

        /// <summary>
        /// UpdateUsos plus MENSAJE.
        /// </summary>
        public void UpdateUsos_log(Application.SQLResults.Usos_logDTO DTO, ref USOS_LOG Entity)
        {
            Entity.FECHA = DTO.FECHA;
            Entity.IDACTIV = DTO.IDACTIV;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.ASISTENCIA = DTO.ASISTENCIA;
            Entity.IDMONITOR = DTO.IDMONITOR;
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.FECHAINTRO = DTO.FECHAINTRO;
            Entity.FECHAINSERCION = DTO.FECHAINSERCION;
            Entity.MENSAJE = DTO.MENSAJE;
        }

        /// <summary>
        /// Two-member mapping of CODUSUARIO to USUARIO; both are replaced.
        /// </summary>
        public void UpdateUsuaariosgesport_usuarioslibra(Application.SQLResults.Usuaariosgesport_usuarioslibraDTO DTO, ref USUAARIOSGESPORT_USUARIOSLIBRA Entity)
        {
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.USUARIO = DTO.USUARIO;
        }

        /// <summary>
        /// Every member, PASSWORD included, is copied unchanged, so any encoding has to be done on
        /// the DTO before the call. VALIDO and FECHABAJA are independent members, with no rule
        /// tying them together here.
        /// </summary>
        public void UpdateUsuarios(Application.SQLResults.UsuariosDTO DTO, ref USUARIOS Entity)
        {
            Entity.USUARIO = DTO.USUARIO;
            Entity.PASSWORD = DTO.PASSWORD;
            Entity.ACCESO = DTO.ACCESO;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.ULTFECHA = DTO.ULTFECHA;
            Entity.VALIDO = DTO.VALIDO;
            Entity.IDIOMA = DTO.IDIOMA;
            Entity.FECHABAJA = DTO.FECHABAJA;
            Entity.DNI = DTO.DNI;
            Entity.MONITOR = DTO.MONITOR;
            Entity.CODIGO_TRABAJADOR = DTO.CODIGO_TRABAJADOR;
            Entity.EMAIL = DTO.EMAIL;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.APELLIDOS = DTO.APELLIDOS;
            Entity.ROL_INTRANET = DTO.ROL_INTRANET;
        }

        /// <summary>
        /// Seven plain assignments; PADRE and ULTCONSULTA are stored as given.
        /// </summary>
        public void UpdateUsuariosaccesos(Application.SQLResults.UsuariosaccesosDTO DTO, ref USUARIOSACCESOS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.KEYMENU = DTO.KEYMENU;
            Entity.NOMBREMENU = DTO.NOMBREMENU;
            Entity.VISIBLE = DTO.VISIBLE;
            Entity.ULTCONSULTA = DTO.ULTCONSULTA;
            Entity.PADRE = DTO.PADRE;
        }

        /// <summary>
        /// Two-member mapping; both sides are replaced.
        /// </summary>
        public void UpdateUsuariosinstalaciones(Application.SQLResults.UsuariosinstalacionesDTO DTO, ref USUARIOSINSTALACIONES Entity)
        {
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
        }

        /// <summary>
        /// Two-member copy of CODUSUARIO and ACCESO.
        /// </summary>
        public void UpdateUsuariosperfiles(Application.SQLResults.UsuariosperfilesDTO DTO, ref USUARIOSPERFILES Entity)
        {
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.ACCESO = DTO.ACCESO;
        }

        /// <summary>
        /// Two-member mapping of CODUSUARIO and COD_ROL.
        /// </summary>
        public void UpdateUsuarios_roles(Application.SQLResults.Usuarios_rolesDTO DTO, ref USUARIOS_ROLES Entity)
        {
            Entity.CODUSUARIO = DTO.CODUSUARIO;
            Entity.COD_ROL = DTO.COD_ROL;
        }

        /// <summary>
        /// The two login members are stored as the DTO holds them.
        /// </summary>
        public void UpdateUsuario_myvitale(Application.SQLResults.Usuario_myvitaleDTO DTO, ref USUARIO_MYVITALE Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.LOGIN_PELTETEC = DTO.LOGIN_PELTETEC;
            Entity.PASSWORD_PELTETEC = DTO.PASSWORD_PELTETEC;
        }

        /// <summary>
        /// Copies MAJOR, MINOR and REVISION plus several counters and dates. There is no comparison
        /// with the entity's current values, so a lower MAJOR can replace a higher one.
        /// </summary>
        public void UpdateVersion(Application.SQLResults.VersionDTO DTO, ref VERSION Entity)
        {
            Entity.MAJOR = DTO.MAJOR;
            Entity.MINOR = DTO.MINOR;
            Entity.REVISION = DTO.REVISION;
            Entity.FECHA = DTO.FECHA;
            Entity.FECHAUSOS = DTO.FECHAUSOS;
            Entity.ID_PROMO = DTO.ID_PROMO;
            Entity.IDDOC = DTO.IDDOC;
            Entity.IDPTSESION = DTO.IDPTSESION;
            Entity.URL_SIGNES = DTO.URL_SIGNES;
            Entity.ULTIDZERTIFIKA = DTO.ULTIDZERTIFIKA;
            Entity.FECHAPROPUESTAS = DTO.FECHAPROPUESTAS;
        }

        /// <summary>
        /// Six plain assignments; CODTARJETA is stored as given.
        /// </summary>
        public void UpdateVip(Application.SQLResults.VipDTO DTO, ref VIP Entity)
        {
            Entity.CODIGO = DTO.CODIGO;
            Entity.CODTARJETA = DTO.CODTARJETA;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.APELLIDOS = DTO.APELLIDOS;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
        }

        /// <summary>
        /// Four-member copy; FECHA comes from the DTO.
        /// </summary>
        public void UpdateWeb_bloqueo_cursos(Application.SQLResults.Web_bloqueo_cursosDTO DTO, ref WEB_BLOQUEO_CURSOS Entity)
        {
            Entity.ID = DTO.ID;
            Entity.CODIGO = DTO.CODIGO;
            Entity.CODCURSO = DTO.CODCURSO;
            Entity.FECHA = DTO.FECHA;
        }

        /// <summary>
        /// Three-member copy; EMAIL is stored as given.
        /// </summary>
        public void UpdateWeb_emails(Application.SQLResults.Web_emailsDTO DTO, ref WEB_EMAILS Entity)
        {
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO = DTO.CODIGO;
            Entity.EMAIL = DTO.EMAIL;
        }

        /// <summary>
        /// The three PRECIO members and MAX_RESERVAS_DIARIAS are copied with no range check, so a
        /// negative price or a zero limit is stored as given.
        /// </summary>
        public void UpdateWeb_instalacion_centro(Application.SQLResults.Web_instalacion_centroDTO DTO, ref WEB_INSTALACION_CENTRO Entity)
        {
            Entity.ID = DTO.ID;
            Entity.ID_TIPO_INSTALACION = DTO.ID_TIPO_INSTALACION;
            Entity.PRECIO_SOCIOS = DTO.PRECIO_SOCIOS;
            Entity.PRECIO_NO_SOCIOS = DTO.PRECIO_NO_SOCIOS;
            Entity.PRECIO_ILUMINACION = DTO.PRECIO_ILUMINACION;
            Entity.MAX_RESERVAS_DIARIAS = DTO.MAX_RESERVAS_DIARIAS;
            Entity.MINUTOS_USO = DTO.MINUTOS_USO;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
        }

        /// <summary>
        /// Three-member copy; ID_INSTALACION_CENTRO is replaced, so this can move the row under
        /// another parent.
        /// </summary>
        public void UpdateWeb_pista_instalacion(Application.SQLResults.Web_pista_instalacionDTO DTO, ref WEB_PISTA_INSTALACION Entity)
        {

            Entity.ID = DTO.ID;
            Entity.ID_INSTALACION_CENTRO = DTO.ID_INSTALACION_CENTRO;
            Entity.NOMBRE = DTO.NOMBRE;


        }

        /// <summary>
        /// CONFIRMADO comes from the DTO, so its stored value changes only through the caller's
        /// DTO. FECHA_RESERVA and FECHA are separate members.
        /// </summary>
        public void UpdateWeb_reserva_pista(Application.SQLResults.Web_reserva_pistaDTO DTO, ref WEB_RESERVA_PISTA Entity)
        {

            Entity.ID = DTO.ID;
            Entity.ID_PISTA_INSTALACION = DTO.ID_PISTA_INSTALACION;
            Entity.CODINSTALACION = DTO.CODINSTALACION;
            Entity.CODIGO_ABONADO = DTO.CODIGO_ABONADO;
            Entity.NOMBRE = DTO.NOMBRE;
            Entity.APELLIDOS = DTO.APELLIDOS;
            Entity.TELEFONO = DTO.TELEFONO;
            Entity.DNI = DTO.DNI;
            Entity.EMAIL = DTO.EMAIL;
            Entity.FECHA_NACIMIENTO = DTO.FECHA_NACIMIENTO;
            Entity.DIRECCION = DTO.DIRECCION;
            Entity.POBLACION = DTO.POBLACION;
            Entity.CODPROVINCIA = DTO.CODPROVINCIA;
            Entity.SEXO = DTO.SEXO;
            Entity.ILUMINACION = DTO.ILUMINACION;
            Entity.FECHA_RESERVA = DTO.FECHA_RESERVA;
            Entity.FECHA = DTO.FECHA;
            Entity.CONFIRMADO = DTO.CONFIRMADO;


        }

        /// <summary>
        /// Two-member copy of ID and DESCRIPCION.
        /// </summary>
        public void UpdateWeb_tipo_instalacion_centro(Application.SQLResults.Web_tipo_instalacion_centroDTO DTO, ref WEB_TIPO_INSTALACION_CENTRO Entity)
        {
            Entity.ID = DTO.ID;
            Entity.DESCRIPCION = DTO.DESCRIPCION;
        }
    }
}
