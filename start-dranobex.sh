#!/bin/bash
# Starts the installer (DranoBex) as a user would: from its own folder, building it first when needed.
# Settings go to <checkout>/.registry, the same folder RegPes's start script reads.
root=$(cd "$(dirname "$0")" && pwd)
exe="$root/DranoBex/src/bin/Debug/net48/DranoBex.exe"
if [ ! -f "$exe" ] || [ -n "$(find "$root/DranoBex/src" "$root/stubs" -path '*/bin' -prune -o -path '*/obj' -prune -o \
     \( -name '*.vb' -o -name '*.resx' -o -name '*.vbproj' \) -newer "$exe" -print | head -1)" ]; then
  env -u BUILD_OUT dotnet build "$root/DranoBex/src/DranoBex.vbproj" -nologo -v q || exit 1
fi
# The program is written for a Brazilian Portuguese locale (dd/mm/yyyy dates).
export LANG=pt_BR.UTF-8 MONO_IOMAP=all MONO_REGISTRY_PATH="$root/.registry"
mkdir -p "$MONO_REGISTRY_PATH"
cd "$(dirname "$exe")"
if [ -z "$DISPLAY" ]; then exec xvfb-run -a mono "$exe" "$@"; fi
exec mono "$exe" "$@"
