#!/usr/bin/env bash
# Starts the kitchen display under Mono. When nothing answers on 127.0.0.1:1433, the SQL Server
# that the setting "." (this machine) names, it first starts the SQL Server stand-in of stubs/ on
# stubs/SqlServerStandIn/ElroDex.db, a database made from the shipped schema on first use.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build 001_KitchenDisplayPOS/src -nologo -v quiet "-clp:ErrorsOnly;NoSummary"
if ! (exec 3<>/dev/tcp/127.0.0.1/1433) 2>/dev/null; then
    dotnet build stubs/SqlServerStandIn -nologo -v quiet "-clp:ErrorsOnly;NoSummary"
    nohup dotnet stubs/SqlServerStandIn/bin/Debug/net10.0/SqlServerStandIn.dll stubs/SqlServerStandIn/ElroDex.db \
        --schema 001_KitchenDisplayPOS/src/Database/schema.sql > stubs/SqlServerStandIn/ElroDex.log 2>&1 &
    for attempt in $(seq 100); do
        (exec 3<>/dev/tcp/127.0.0.1/1433) 2>/dev/null && break
        [ "$attempt" -lt 100 ] || { cat stubs/SqlServerStandIn/ElroDex.log; exit 1; }
        sleep 0.2
    done
fi
# The forms are laid out for Windows fonts; metric-compatible ones keep them at 1366x768.
FONTCONFIG_FILE="$PWD/001_KitchenDisplayPOS/mono-fonts.conf" exec mono 001_KitchenDisplayPOS/src/bin/Debug/net48/KitchenDisplayPOS.exe
