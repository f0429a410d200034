#!/usr/bin/env bash
# Start command: builds VistaTweakPRO and starts it under Mono. The registry is laid in run/ from
# stubs/registry the first time only, so what the program writes stays between starts.
set -e
top=$(cd "$(dirname "$0")" && pwd)
run="$top/run"
command -v mono >/dev/null && command -v xvfb-run >/dev/null || { apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-runtime libmono-system-windows-forms4.0-cil xvfb xauth >/dev/null; }
dotnet build "$top/src/VistaTweakPRO.vbproj" -o "$run/bin" -nologo -v q
dotnet build "$top/stubs/WScriptShell/WScriptShell.vbproj" -o "$run/bin" -nologo -v q
if [ ! -d "$run/registry" ]; then
    cp -r "$top/stubs/registry" "$run/registry"
    mkdir -p "$run/home/.mono/registry"
    mv "$run/registry/CurrentUser" "$run/home/.mono/registry/"
fi
mkdir -p "$run/Desktop" "$run/Programs/Accessories/System Tools" "$run/Windows"
export HOME="$run/home" MONO_REGISTRY_PATH="$run/registry" MONO_IOMAP=all
export AllUsersDesktop="$run/Desktop" AllUsersPrograms="$run/Programs" WINDIR="$run/Windows"
# The DWM (uxss.exe) and Explorer of a Vista desktop: idle copies of sleep under their names.
for name in uxss explorer; do
    cp "$(command -v sleep)" "$run/$name"
    "$run/$name" infinity &
done
trap 'kill $(jobs -p) 2>/dev/null' EXIT
if [ -n "$DISPLAY" ]; then
    mono "$run/bin/VistaTweakPRO.exe"
else
    xvfb-run -a mono "$run/bin/VistaTweakPRO.exe"
fi
