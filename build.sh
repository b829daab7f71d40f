#!/usr/bin/env bash
# Installs what a fresh machine lacks, builds every project and runs every test under Mono.
set -eu
cd "$(dirname "$0")"
need=""
command -v mono >/dev/null || need="$need mono-complete"
command -v xvfb-run >/dev/null || need="$need xvfb xauth"
/sbin/ldconfig -p | grep -q 'libsqlite3\.so\.0' || need="$need libsqlite3-0"
if [ -n "$need" ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $need >/dev/null
fi
dotnet build GeSport.slnx -nologo -v q
runner="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
export MONO_IOMAP=all
passed=0 failed=0
for dll in $(find . -path '*/tests/bin/*' -name '*.Tests.dll' | sort); do
  xml=$(mktemp)
  timeout 900 xvfb-run -a mono "$runner" "$dll" -noshadow -xml "$xml" || true
  p=$(grep -o 'passed="[0-9]*"' "$xml" | head -1 | tr -dc 0-9)
  f=$(grep -o 'failed="[0-9]*"' "$xml" | head -1 | tr -dc 0-9)
  e=$(grep -o 'errors="[0-9]*"' "$xml" | head -1 | tr -dc 0-9)
  passed=$((passed + ${p:-0})) failed=$((failed + ${f:-1} + ${e:-0}))
  rm -f "$xml"
done
echo "$passed passed, $failed failed"
[ "$failed" -eq 0 ]
