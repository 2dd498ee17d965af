#!/usr/bin/env bash
# Builds every part (the program, the installer, the interop, stand-ins in stubs/) and runs the tests.
# The tests that need the database run against the SQL Server stand-in, started here on a free port.
# Prints a last line "N passed, N failed"; exits non-zero on any failure.
set -u
cd "$(dirname "$0")"
export MONO_IOMAP=all DOTNET_CLI_TELEMETRY_OPTOUT=1 DOTNET_NOLOGO=1
fail=0
build() { echo "== build $1"; dotnet build "$1" -c Debug -v q -clp:NoSummary -nologo || fail=1; }
for p in stubs/*/*.csproj CRDESIGNERCTRLLib11/src/*.csproj BDGestionComercial/src/*.csproj \
         GestionComercial/src/GestionComercial.vbproj tests/*/*.*proj; do
  [ -f "$p" ] && build "$p"
done
if [ $fail -ne 0 ]; then echo "build failed"; echo "0 passed, 1 failed"; exit 1; fi

# The SQL Server stand-in for the tests, on its own port and data folder.
standin=""
if [ -f stubs/SqlServerStandIn/SqlServerStandIn.csproj ]; then
  export GC_TEST_SQL_PORT=${GC_TEST_SQL_PORT:-14339}
  datadir=$(mktemp -d)
  dotnet stubs/SqlServerStandIn/bin/Debug/net10.0/SqlServerStandIn.dll "$GC_TEST_SQL_PORT" "$datadir" > "$datadir/standin.log" 2>&1 &
  standin=$!
  for _ in $(seq 1 50); do (echo > /dev/tcp/127.0.0.1/$GC_TEST_SQL_PORT) 2>/dev/null && break; sleep 0.2; done
fi

# The runner is copied beside the tests, so the program's Application.StartupPath is the tests' folder
# (its local settings file DatosLocales.xml lies there).
runnerdir=~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472
# The scale stand-in's serial port is a pseudo-terminal: this lets Mono's SerialPort open it (stubs/BasculaStandIn/puertoserie.c).
puertoserie=$PWD/stubs/BasculaStandIn/bin/Debug/net10.0/libpuertoserie.so; [ -f "$puertoserie" ] || puertoserie=""
export LANG=es_ES.UTF-8
passed=0; failed=0
for dll in tests/*/bin/Debug/net48/*.Tests.dll; do
  [ -f "$dll" ] || continue
  echo "== test $dll"
  xml=$(mktemp)
  cp "$runnerdir"/* "$(dirname "$dll")/"
  LD_PRELOAD=$puertoserie xvfb-run -a timeout -k 10 1500 mono "$(dirname "$dll")/xunit.console.exe" "$dll" -noappdomain -verbose -xml "$xml"
  rc=$?
  t=$(grep -o 'total="[0-9]*"' "$xml" | head -1 | grep -o '[0-9]*'); f=$(grep -o 'failed="[0-9]*"' "$xml" | head -1 | grep -o '[0-9]*')
  e=$(grep -o 'errors="[0-9]*"' "$xml" | head -1 | grep -o '[0-9]*'); s=$(grep -o 'skipped="[0-9]*"' "$xml" | head -1 | grep -o '[0-9]*')
  if [ -z "$t" ]; then failed=$((failed+1)); continue; fi
  passed=$((passed + t - ${f:-0} - ${s:-0})); failed=$((failed + ${f:-0} + ${e:-0}))
  [ $rc -ne 0 ] && [ "${f:-0}" = 0 ] && failed=$((failed+1))
done
[ -n "$standin" ] && kill $standin 2>/dev/null
echo "$passed passed, $failed failed"
[ $failed -eq 0 ] && [ $passed -gt 0 ]
