#!/usr/bin/env bash
# Builds the program and its stand-ins, starts the stand-ins, runs the command given, then ends them:
# - the SQL Server stand-in (SqlServer/) on 127.0.0.1:1433, loaded with src/Database/Schema.sql and
#   SqlServer/DemoData.sql;
# - the update and image server stand-in (HttpServer/) serving a copy of www/ in $STANDINS_RUN/www on
#   127.0.0.1:80 and :3000, with the update host that frmLogin names mapped to 127.0.0.1 in /etc/hosts;
# - the vending machine: a pty made by socat at the path that portaCOM names, appending each slot
#   number it receives to $STANDINS_RUN/serial.log. A pty has no modem lines, so Mono is told (through
#   MONO_CONFIG) to accept the RTS/DTR change that opening a serial port makes;
# - msiexec (installer/msiexec) first on PATH;
# - the machine settings: a copy of registry/, read through MONO_REGISTRY_PATH.
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
top=$(dirname "$here")
export STANDINS_RUN=/tmp/vending-standins
rm -rf "$STANDINS_RUN"
mkdir -p "$STANDINS_RUN"
dotnet build "$top/FrontEndMaquinasVending.slnx" -nologo -v q
grep -q 'updates\.vendor\.example' /etc/hosts || echo '127.0.0.1 updates.vendor.example' >> /etc/hosts
cp -r "$here/registry" "$here/www" "$STANDINS_RUN/"
sed 's|\(<dllmap dll="MonoPosixHelper"[^>]*[^/]\) */>|\1><dllentry dll="libMonoPosixHelper.so" name="set_signal" target="isatty"/></dllmap>|' \
  /etc/mono/config > "$STANDINS_RUN/mono-config"
export MONO_REGISTRY_PATH="$STANDINS_RUN/registry" MONO_CONFIG="$STANDINS_RUN/mono-config" MONO_IOMAP=all
export PATH="$here/installer:$PATH"
pids=()
trap 'kill "${pids[@]}" 2>/dev/null || true' EXIT
socat -u pty,raw,echo=0,link="$STANDINS_RUN/ttyMaquina" OPEN:"$STANDINS_RUN/serial.log",creat,append &
pids+=($!)
mono "$here/SqlServer/bin/Debug/net48/SqlServerStandIn.exe" 1433 "$top/src/Database/Schema.sql" \
  "$here/SqlServer/DemoData.sql" > "$STANDINS_RUN/sqlserver.log" 2>&1 &
pids+=($!)
mono "$here/HttpServer/bin/Debug/net48/HttpStandIn.exe" "$STANDINS_RUN/www" 80 3000 > "$STANDINS_RUN/http.log" 2>&1 &
pids+=($!)
for port in 1433 80 3000; do
  for _ in $(seq 100); do (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null && break; sleep 0.2; done
done
"$@"
