#!/usr/bin/env bash
# Startet das Programm unter Mono (baut es vorher, wenn nötig): ./run.sh [datei.hof]
set -e
cd "$(dirname "$0")"
exe=src/bin/Release/net48/ELROREXOMSITools.exe
if [ ! -f "$exe" ] || [ -n "$(find src -path src/bin -prune -o -path src/obj -prune -o -type f -newer "$exe" -print -quit)" ]; then
    dotnet build -c Release -nologo -v q src/ELROREXOMSITools.vbproj
fi
# Die Dateien setzen Pfade mit Backslashes zusammen, MONO_IOMAP=all bildet sie ab.
MONO_IOMAP=all exec mono "$exe" "$@"
