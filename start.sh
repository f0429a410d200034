#!/usr/bin/env bash
# Start command: builds VistaTweakPRO and starts it under Mono. The registry is laid in run/ from
# stubs/registry the first time only, so what the program writes stays between starts.
set -e
top=$(cd "$(dirname "$0")" && pwd)
run="$top/run"
command -v mono >/dev/null && command -v xvfb-run >/dev/null || { apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-runtime libmono-system-windows-forms4.0-cil xvfb xauth >/dev/null; }
dotnet build "$top/src/VistaTweakPRO.vbproj" -o "$run/bin" -nologo -v q
if [ ! -d "$run/registry" ]; then
    cp -r "$top/stubs/registry" "$run/registry"
    mkdir -p "$run/home/.mono/registry"
    mv "$run/registry/CurrentUser" "$run/home/.mono/registry/"
fi
export HOME="$run/home" MONO_REGISTRY_PATH="$run/registry" MONO_IOMAP=all
if [ -n "$DISPLAY" ]; then
    exec mono "$run/bin/VistaTweakPRO.exe"
else
    exec xvfb-run -a mono "$run/bin/VistaTweakPRO.exe"
fi
