#!/usr/bin/env bash
# Starts the program on this machine: local services, build, then WinCM.exe under Mono.
set -euo pipefail
cd "$(dirname "$0")"
bash scripts/services.sh
export DISPLAY="${DISPLAY:-:99}" MONO_IOMAP=all LANG=de_CH.UTF-8 MONO_WINFORMS_XIM_STYLE=disabled
dotnet build src/WinCM.vbproj -v q -nologo
exec mono src/bin/Debug/net48/WinCM.exe
