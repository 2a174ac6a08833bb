#!/usr/bin/env bash
# Starts the program on $DISPLAY under Mono, building it first if it is not built.
set -e
cd "$(dirname "$0")"
[ -f src/bin/Debug/net48/App.exe ] || dotnet build src/App.vbproj
bash stubs/windows-registry.sh
export MONO_IOMAP=all
exec mono src/bin/Debug/net48/App.exe "$@"
