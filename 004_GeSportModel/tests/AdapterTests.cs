/*
 * Unit tests for the adapters, built entirely from in-memory objects with no store. They cover
 * AutoMapperConfig between DTOs and entities and AutoMapperListConfig over lists. They also cover
 * AutoUpdater copying a DTO into an existing entity passed by ref, the incidents view adapter
 * choosing texts by language code, a full round trip through the installations view adapter, and
 * Cifrar.
 */
using System;
using System.Collections.Generic;
using GeSportModel.Application.Adapters;
using GeSportModel.Application.SQLResults;
using GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysCuotasServices;
using GeSportModel.Application.ViewDTOs;
using Xunit;

namespace GeSportModel.Tests
{
    public class AdapterTests
    {
        [Fact]
        public void AutoMapper_maps_dto_to_entity_entity_to_dto_and_lists()
        {
            var am = new AutoMapperConfig();
            // The map methods of this instance need Initialize to have run first.
            am.Initialize();

            var abonado = am.mapAbonadosDTO(new AbonadosDTO { CODINSTALACION = 7, CODIGO = 15, NOMBRE = "ANA", FECALTA = new DateTime(2020, 1, 2) });
            // The entity keys are decimals, hence 7m and 15m. Assert.Equal on object arrays
            // compares with Equals, so an int 7 would not match.
            Assert.Equal(new object[] { 7m, 15m, "ANA", new DateTime(2020, 1, 2) }, new object[] { abonado.CODINSTALACION, abonado.CODIGO, abonado.NOMBRE, abonado.FECALTA });

            var dto = am.mapABONADOS(new ABONADOS { CODINSTALACION = 8, CODIGO = 16, APELLIDOS = "PEREZ" });
            Assert.Equal(new object[] { 8m, 16m, "PEREZ" }, new object[] { dto.CODINSTALACION, dto.CODIGO, dto.APELLIDOS });

            // The list mapper is built on the already initialized mapper and keeps the order of
            // the source list.
            var lista = new AutoMapperListConfig(am).mapListABONADOS(new List<ABONADOS> { new ABONADOS { CODIGO = 1 }, new ABONADOS { CODIGO = 2 } });
            Assert.Equal(new[] { 1m, 2m }, lista.ConvertAll(p => p.CODIGO));
        }

        [Fact]
        public void AutoUpdater_copies_the_dto_into_the_entity_and_UpdateCuotas2_keeps_the_hours()
        {
            var hora = new DateTime(2026, 1, 1, 9, 0, 0);
            var dto = new Cuotas2DTO { CODINSTALACION = 7, CODCUOTA = 3, DESCRIPCION = "MAÑANAS", IMPORTE = 25.5m,
                                       HORAINICIO1 = hora, HORAFIN1 = hora.AddHours(1), HORAINICIO2 = hora.AddHours(2), HORAFIN2 = hora.AddHours(3),
                                       HORAINICIO3 = hora.AddHours(4), HORAFIN3 = hora.AddHours(5), HORAINICIO4 = hora.AddHours(6), HORAFIN4 = hora.AddHours(7) };
            // The target starts with other key values and two hour fields set a day earlier. This
            // lets the test tell which fields each update call overwrites.
            var cuota = new CUOTAS { CODCUOTA = 1, HORAINICIO1 = hora.AddDays(-1), HORAFIN4 = hora.AddDays(-1) };
            new AutoUpdater().UpdateCuotas2(dto, ref cuota);
            // UpdateCuotas2 copies keys, description and amount but leaves the hours alone.
            // HORAINICIO1 and HORAFIN4 keep their earlier values and HORAFIN1 stays null.
            Assert.Equal(new object[] { 7m, 3m, "MAÑANAS", 25.5m, hora.AddDays(-1), null, hora.AddDays(-1) },
                         new object[] { cuota.CODINSTALACION, cuota.CODCUOTA, cuota.DESCRIPCION, cuota.IMPORTE, cuota.HORAINICIO1, cuota.HORAFIN1, cuota.HORAFIN4 });
            // UpdateCuotasHoras copies all eight start and end hours from the DTO, which
            // UpdateCuotas2 does not do.
            new AutoUpdater().UpdateCuotasHoras(dto, ref cuota);
            Assert.Equal(new object[] { hora, hora.AddHours(1), hora.AddHours(2), hora.AddHours(3), hora.AddHours(4), hora.AddHours(5), hora.AddHours(6), hora.AddHours(7) },
                         new object[] { cuota.HORAINICIO1, cuota.HORAFIN1, cuota.HORAINICIO2, cuota.HORAFIN2, cuota.HORAINICIO3, cuota.HORAFIN3, cuota.HORAINICIO4, cuota.HORAFIN4 });

            var abonado = new ABONADOS();
            new AutoUpdater().UpdateAbonados(new AbonadosDTO { CODIGO = 15, DNI = "12345678Z" }, ref abonado);
            Assert.Equal(new object[] { 15m, "12345678Z" }, new object[] { abonado.CODIGO, abonado.DNI });
        }

        [Fact]
        public void Lista_incidencias_view_takes_the_texts_of_the_language()
        {
            var incidencia = new Lista_IncidenciasDTO { CODINSTALACION = 7, DESCRIPCION = "Caída", USUARIO = new USUARIOS { NOMBRE = "ANA" },
                                                       LUGAR = new LUGAR_INCIDENCIA { ES = "Piscina", PT = "Piscina PT" }, CAUSA = new CAUSA_INCIDENCIA { ES = "Resbalón", PT = "Escorregão" },
                                                       TIPOLESION = new LESION_INCIDENCIA { ES = "Golpe", PT = "Pancada" }, CLASIFICACION = new CLASIFICACION_INCIDENCIA { ES = "Leve", PT = "Ligeira" } };
            // The language code picks which translated text fills LUGAR, CAUSA, TIPOLESION and
            // CLASIFICACION. USUARIO is flattened to the user's name.
            var es = Lista_IncidenciasViewAdapter.Get(new[] { incidencia }, "ES")[0];
            var pt = Lista_IncidenciasViewAdapter.Get(new[] { incidencia }, "PT")[0];
            Assert.Equal(new object[] { 7m, "Caída", "ANA", "Piscina", "Resbalón", "Golpe", "Leve" }, new object[] { es.CODINSTALACION, es.DESCRIPCION, es.USUARIO, es.LUGAR, es.CAUSA, es.TIPOLESION, es.CLASIFICACION });
            Assert.Equal(new[] { "Piscina PT", "Escorregão", "Pancada", "Ligeira" }, new[] { pt.LUGAR, pt.CAUSA, pt.TIPOLESION, pt.CLASIFICACION });
            // A null source gives an empty list, not an exception. The cast selects the
            // IEnumerable overload.
            Assert.Empty(Lista_IncidenciasViewAdapter.Get((IEnumerable<Lista_IncidenciasDTO>)null, "ES"));
        }

        [Fact]
        public void Instalaciones_view_round_trip_keeps_every_field()
        {
            var origen = new INSTALACIONES { CODINSTALACION = 7, NOMBRE = "PISCINA RIBERA", TIPO = true, EMAIL = "ribera@centro.es", DIAFINREMESAS = 25,
                                             FECHA_BLOQUEO_REMESA = new DateTime(2026, 1, 31), PLAZAS_LIBRES = 12, ULT_ENVIO_BAJAS = new DateTime(2026, 2, 1) };
            var copia = new INSTALACIONES();
            // Get turns the entity into its view and Set writes it back into the copy. The
            // reflection loop compares every public property, so a field dropped in either
            // direction makes the test fail.
            InstalacionesViewAdapter.Set(InstalacionesViewAdapter.Get(origen), ref copia);
            foreach (var propiedad in typeof(INSTALACIONES).GetProperties())
                Assert.Equal(propiedad.GetValue(origen), propiedad.GetValue(copia));
        }

        [Fact]
        public void Cifrar_round_trip_with_the_development_key()
        {
            // Encriptar is deterministic: this input gives this fixed text. The test API in
            // HttpClienteTests expects the same text as its User-Agent.
            Assert.Equal("qd5PoNhTxkim4uhXq08zKPfbvIF1c7o9", Cifrar.Encriptar("YOUR_WS_PASSWORD"));
            // Desencriptar reverses Encriptar, including spaces and non-ASCII letters.
            Assert.Equal("Contraseña 123", Cifrar.Desencriptar(Cifrar.Encriptar("Contraseña 123")));
        }
    }
}
