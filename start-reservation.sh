#!/usr/bin/env bash
# Starts the table-reservation screen under Mono.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build 002_Sass/src -nologo -v quiet "-clp:ErrorsOnly;NoSummary"
exec mono 002_Sass/src/bin/Debug/net48/Sass.exe
