#!/bin/bash
# Starts what stands in for SQL Server here: the Debian PostgreSQL cluster and the TDS listener
# of this folder (SqlServer.vb) on 127.0.0.1:1433 / UDP 1434. Idempotent: run it as often as you like.
set -e
cd "$(dirname "$0")"
me=$(id -un)
aspg() { if [ "$me" = postgres ]; then "$@"; elif [ "$(id -u)" = 0 ]; then runuser -u postgres -- "$@"; else sudo -u postgres "$@"; fi; }
# 1. PostgreSQL: create the cluster when missing, start it when down.
ver=$(pg_lsclusters -h 2>/dev/null | awk 'NR==1{print $1}')
if [ -z "$ver" ]; then ver=$(ls /usr/lib/postgresql | sort -n | tail -1); pg_createcluster --locale C.UTF-8 "$ver" main; fi
name=$(pg_lsclusters -h | awk -v v="$ver" '$1==v{print $2; exit}')
pg_lsclusters -h | awk -v v="$ver" -v n="$name" '$1==v && $2==n{print $4}' | grep -q online || pg_ctlcluster "$ver" "$name" start
port=$(pg_lsclusters -h | awk -v v="$ver" -v n="$name" '$1==v && $2==n{print $3}')
for i in $(seq 60); do pg_isready -q -h /var/run/postgresql -p "$port" && break; sleep 1; done
# 2. A superuser role named like this OS user: the local socket's peer login then works (also as root).
aspg psql -p "$port" -qtAc "SELECT 1 FROM pg_roles WHERE rolname = '$me'" | grep -q 1 ||
  aspg psql -p "$port" -qc "CREATE ROLE \"$me\" LOGIN SUPERUSER"
export SQLSTANDIN_PG="${SQLSTANDIN_PG:-Host=/var/run/postgresql;Port=$port;Username=$me}"
psql -h /var/run/postgresql -p "$port" -d postgres -qtAc "SELECT 1 FROM pg_database WHERE datname = 'master'" | grep -q 1 ||
  psql -h /var/run/postgresql -p "$port" -d postgres -qc "CREATE DATABASE master TEMPLATE template0 ENCODING 'UTF8' LOCALE 'C.UTF-8'"
# 3. The logins file (the installer stand-in replaces the sa line with the password it is given).
logins="${SQLSTANDIN_LOGINS:-${HOME:-$(getent passwd "$(id -u)" | cut -d: -f6)}/.sqlstandin/logins}"
if [ ! -f "$logins" ]; then mkdir -p "$(dirname "$logins")"; printf 'sa\t%s\n' "${SQLSTANDIN_SA_PASSWORD:-YOUR_SA_PASSWORD}" > "$logins"; fi
# 4. Build once, then start the listener in the background unless it already answers.
tcp=${SQLSTANDIN_PORT:-1433}
up() { (exec 3<>/dev/tcp/127.0.0.1/$tcp) 2>/dev/null; }
if ! up; then
  dll=bin/Release/net10.0/SqlServer.dll
  [ -f "$dll" ] && [ -z "$(find . -maxdepth 1 -name '*.vb*' -newer "$dll")" ] || dotnet build SqlServer.vbproj -c Release -v q -nologo
  nohup setsid dotnet "$dll" < /dev/null > /tmp/sqlstandin.log 2>&1 &
  for i in $(seq 60); do up && break; sleep 1; done
  up || { cat /tmp/sqlstandin.log; echo "SQL Server stand-in did not start" >&2; exit 1; }
fi
echo "SQL Server stand-in: 127.0.0.1,$tcp (log /tmp/sqlstandin.log), PostgreSQL $ver/$name on port $port"
