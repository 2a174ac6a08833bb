#!/usr/bin/env bash
# Stand-in for what Windows itself always has: the keys the program reads from the registry. Mono
# keeps its registry in folders (HKEY_CURRENT_USER under ~/.mono/registry, HKEY_LOCAL_MACHINE under
# $MONO_REGISTRY_PATH, default /etc/mono/registry) and starts empty. This creates the two Run keys and
# the first processor's key with its ProcessorNameString (taken from /proc/cpuinfo) where they are
# missing, and never touches a key that is there.
set -e
user="$HOME/.mono/registry/CurrentUser/software/microsoft/windows/currentversion/run"
machine="${MONO_REGISTRY_PATH:-/etc/mono/registry}/LocalMachine"
mkdir -p "$user" "$machine/software/microsoft/windows/currentversion/run"
cpu="$machine/hardware/description/system/centralprocessor/0"
if [ ! -f "$cpu/values.xml" ]; then
    mkdir -p "$cpu"
    name=$(sed -n 's/^model name[[:space:]]*: *//p' /proc/cpuinfo | head -n 1 | sed 's/&/\&amp;/g; s/</\&lt;/g; s/>/\&gt;/g')
    printf '<values>\n<value name="ProcessorNameString" type="string">%s</value>\n</values>\n' "${name:-Unknown processor}" > "$cpu/values.xml"
fi
