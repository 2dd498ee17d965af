#!/usr/bin/env bash
# Starts the stand-ins the program needs, then the program: ./start.sh [PDA|PROD|MAQ|FER|WEB|ENVIODATOS]
# The SQL Server stand-in listens on 127.0.0.1:1433 (data in ~/.gestioncomercial/sql); the program's local
# settings file (DatosLocales.xml beside the exe) points at it. Without $DISPLAY the program runs under Xvfb.
set -u
cd "$(dirname "$0")"
export MONO_IOMAP=all LANG=${GC_LANG:-es_ES.UTF-8}
exe=GestionComercial/src/bin/Debug/net48/GestionComercial.exe
standin=stubs/SqlServerStandIn/bin/Debug/net10.0/SqlServerStandIn.dll
[ -f "$exe" ] && [ -f "$standin" ] || ./build.sh >/dev/null
data=~/.gestioncomercial/sql; mkdir -p "$data"
if ! (echo > /dev/tcp/127.0.0.1/1433) 2>/dev/null; then
  dotnet "$standin" 1433 "$data" > "$data/standin.log" 2>&1 &
  pids="$!"
  for _ in $(seq 1 50); do (echo > /dev/tcp/127.0.0.1/1433) 2>/dev/null && break; sleep 0.2; done
fi
# Mail servers (SMTP 25, POP3 110; mailbox pedidos/pedidos) and the web shop's MySQL (3306), Debian's servers.
stubs/Correo/servidores-correo.sh start ~/.gestioncomercial/correo 25 110 >/dev/null 2>&1 || true
stubs/MySQLTienda/servidor-mysql.sh start ~/.gestioncomercial/mysql 3306 >/dev/null 2>&1 || true
trap "kill ${pids:-} 2>/dev/null; '$PWD'/stubs/Correo/servidores-correo.sh stop ~/.gestioncomercial/correo >/dev/null 2>&1; '$PWD'/stubs/MySQLTienda/servidor-mysql.sh stop ~/.gestioncomercial/mysql >/dev/null 2>&1" EXIT
# A new machine has no database yet: the installer (BDGestionComercial) creates it through its host, as on a first install; the
# program then builds its schema (ActuBD.sql) at its first start.
if ! ls "$data" | grep -qi '^GestionComercial\.sqlite$'; then
  (cd BDGestionComercial/src/bin/Debug/net48 && mono /usr/lib/mono/4.5/installutil.exe BDGestionComercial.dll >/dev/null)
fi
# The TPV's sales database (a SQL Server database too), with two sample tickets.
stubs/TPV/cargar-tpv.sh 127.0.0.1 TPVStandar >/dev/null 2>&1 || true
# The scale stand-in's serial port is a pseudo-terminal: this lets Mono's SerialPort open it (stubs/BasculaStandIn/puertoserie.c).
puertoserie=$PWD/stubs/BasculaStandIn/bin/Debug/net10.0/libpuertoserie.so; [ -f "$puertoserie" ] && export LD_PRELOAD=$puertoserie
cd "$(dirname "$exe")"
if [ -n "${DISPLAY:-}" ]; then mono GestionComercial.exe "$@"; else xvfb-run -a -s "-screen 0 1280x900x24" mono GestionComercial.exe "$@"; fi
