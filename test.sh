#!/usr/bin/env bash
# Installs what is missing (Mono, Xvfb), builds the program and its tests, and runs the tests on
# their own X display, with their own Mono registry and home folder.
set -euo pipefail
cd "$(dirname "$0")"
if ! command -v mono >/dev/null || ! command -v Xvfb >/dev/null; then
    apt-get update && DEBIAN_FRONTEND=noninteractive apt-get install -y mono-complete xvfb
fi
dotnet build tests/Tests.vbproj
out=tests/bin/Debug/net48
cp "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/* "$out"
work=$(mktemp -d)
export HOME="$work/home" MONO_REGISTRY_PATH="$work/registry" MONO_IOMAP=all DISPLAY=:57
mkdir -p "$HOME"
bash stubs/windows-registry.sh
Xvfb "$DISPLAY" -screen 0 1024x768x24 >/dev/null 2>&1 &
xvfb=$!
trap 'kill $xvfb; rm -rf "$work"' EXIT
sleep 1
cd "$out"
status=0
timeout 300 mono xunit.console.exe Tests.dll -parallel none -noshadow "$@" 2>&1 | tee "$work/log" || status=$?
grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*' "$work/log" | awk -F'[:,] *' '{ print $2 - $4 - $6 " passed, " $4 + $6 " failed" }'
exit $status
