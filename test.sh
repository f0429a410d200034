#!/usr/bin/env bash
# Test command: installs Mono and Xvfb where they are missing, builds, and runs the tests under
# Mono and Xvfb on a fresh copy of the registry seed in stubs/registry.
set -e
top=$(cd "$(dirname "$0")" && pwd)
command -v mono >/dev/null && command -v xvfb-run >/dev/null && [ -f /usr/lib/mono/4.5/Facades/System.Runtime.dll ] || { apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-devel libmono-system-windows-forms4.0-cil xvfb xauth >/dev/null; }
dotnet build "$top/tests/VistaTweakPRO.Tests.vbproj" -o "$top/tests/bin/out" -nologo -v q
dotnet build "$top/stubs/WScriptShell/WScriptShell.vbproj" -o "$top/tests/bin/out" -nologo -v q
runner=$(find "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48" -name xunit.console.exe)
work=$(mktemp -d)
trap 'rm -rf "$work"' EXIT
cp -r "$top/stubs/registry" "$work/registry"
mkdir -p "$work/home/.mono/registry"
mv "$work/registry/CurrentUser" "$work/home/.mono/registry/"
mkdir -p "$work/Desktop" "$work/Programs/Accessories/System Tools"
export AllUsersDesktop="$work/Desktop" AllUsersPrograms="$work/Programs" WINDIR="$work/Windows"
set +e
HOME="$work/home" MONO_REGISTRY_PATH="$work/registry" MONO_IOMAP=all xvfb-run -a mono "$runner" "$top/tests/bin/out/VistaTweakPRO.Tests.dll" | tee "$work/log"
status=${PIPESTATUS[0]}
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$work/log" | {
    read total errors failed skipped || { echo "0 passed, 1 failed"; exit 1; }
    echo "$((total - failed - skipped)) passed, $((failed + errors)) failed"
}
exit $status
