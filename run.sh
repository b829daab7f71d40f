#!/usr/bin/env bash
# Starts one program with its stand-ins: bash run.sh 001|002|003 (after bash build.sh).
# GeSportApi serves the REST, SOAP and mail stand-ins; for 002 and 003 the reader simulator (lector) runs in the
# foreground: type reader events into it, e.g. "127.0.0.1 TRACK 0001000102". Closing the program stops them all.
set -u
cd "$(dirname "$0")"
export MONO_IOMAP=all
case "${1:-}" in
  001) exe=001_BSPDemoVBNET/src/bin/Debug/net48/BSPDemoVBNET.exe; export NBIOBSP_FINGER="${NBIOBSP_FINGER-stubs/NBioBSP/dedo.bin}" ;;
  002) exe=002_BrameVo/src/bin/Debug/net48/BrameVo.exe ;;
  003) exe=003_Comunicacion/src/bin/Debug/net48/Comunicacion.exe ;;
  *) echo "usage: bash run.sh 001|002|003"; exit 2 ;;
esac
x=""; [ -n "${DISPLAY:-}" ] || x="xvfb-run -a"
mono stubs/GeSportApi/bin/Debug/net48/GeSportApi.exe > /tmp/gesportapi.log 2>&1 & api=$!
trap 'kill $api 2>/dev/null' EXIT; trap exit INT TERM
until grep -q listo /tmp/gesportapi.log 2>/dev/null; do kill -0 $api 2>/dev/null || { cat /tmp/gesportapi.log; exit 1; }; sleep 0.5; done
if [ "$1" = 001 ]; then $x mono "$exe"; exit; fi
mono stubs/lector/bin/Debug/net48/lector.exe 0<&0 & lector=$!
trap 'kill $api $lector 2>/dev/null' EXIT
sleep 2
$x mono "$exe"
