#!/usr/bin/env bash
# Makes the point of sale's database (default TPVStandar, the name DatosLocales.xml gives ConexionSQLTPV) on the SQL
# Server stand-in from BaseDatosTPV.sql, when it is not there yet. Usage: cargar-tpv.sh [SERVER] [DATABASE]
set -eu
aqui=$(cd "$(dirname "$0")" && pwd)
exe=${TMPDIR:-/tmp}/CargarTPV.exe
[ "$exe" -nt "$aqui/CargarTPV.cs" ] || mcs -nologo -r:System.Data -out:"$exe" "$aqui/CargarTPV.cs"
mono "$exe" "${1:-127.0.0.1}" "${2:-TPVStandar}" "$aqui/BaseDatosTPV.sql"
