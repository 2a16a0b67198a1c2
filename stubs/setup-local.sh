#!/bin/bash
# Points this machine at the SQL Server stand-in for MEisterLite (004): starts the stand-in, loads
# the database medb from 006's database file when it is missing, and writes what the program reads
# at its start: the registry values HKLM\SOFTWARE\AldaDex\MEisterLE\Server\Database (in Mono's
# registry file layout) and the settings file /MEister/_setting(MEisterLE).xml. Run it as root.
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
"$root/stubs/SqlServer/start.sh"
port=$(pg_lsclusters -h | awk 'NR==1{print $3}')
q() { psql -h /var/run/postgresql -p "$port" -v ON_ERROR_STOP=1 -qtA "$@"; }
if ! q -d postgres -c "SELECT 1 FROM pg_database WHERE datname = 'medb'" | grep -q 1; then
  q -d postgres -c "CREATE DATABASE medb"
  q -d medb -f "$root/006_DBInstall/Install/medb_Lite(2008).db_" > /dev/null
fi
# The sa password of the stand-in's logins file, kept as LegacyDecrypter.Encrypt writes it.
pw=$(awk -F'\t' '$1 == "sa" {print $2}' "${SQLSTANDIN_LOGINS:-$HOME/.sqlstandin/logins}")
enc=$(printf '%s' "$pw" | od -An -v -tu1 | xargs -n1 | while read -r b; do printf '\\x%02x' $((b ^ 0x5A)); done)
enc=$(printf "$enc" | base64 -w0)
reg=${MONO_MACHINE_REGISTRY:-/etc/mono/registry}/LocalMachine/software/aldadex/meisterle/server/database
mkdir -p "$reg"
cat > "$reg/values.xml" <<XML
<values>
<value name="DBServer" type="string">(local)\MEister</value>
<value name="AuthoMode" type="string">0</value>
<value name="UID" type="string">sa</value>
<value name="PWD" type="string">$enc</value>
<value name="DBName" type="string">medb</value>
</values>
XML
files=/MEister/MEisterLE/Files
mkdir -p $files/Pictures $files/AttachedFiles $files/CheckLists
cat > "/MEister/_setting(MEisterLE).xml" <<XML
<?xml version="1.0" encoding="utf-8"?>
<EnvironmentSetting>
  <Server>(local)\MEister</Server>
  <DataBase>medb</DataBase>
  <SharedDir>$files/</SharedDir>
  <EquipPictDir>$files/Pictures/</EquipPictDir>
  <DefaultPict>$files/Pictures/_default.png</DefaultPict>
  <AttachedFileDir>$files/AttachedFiles/</AttachedFileDir>
  <CheckListDir>$files/CheckLists/</CheckListDir>
  <BeforeLimit>1</BeforeLimit>
  <MEPostCode>1</MEPostCode>
  <SortType>1</SortType>
</EnvironmentSetting>
XML
echo "MEisterLite points at (local)\\MEister, database medb"
