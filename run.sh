#!/usr/bin/env bash
# Sets this machine up for the program, then starts it ("bash run.sh"), or builds and runs the
# tests ("bash run.sh test"). What it sets up, Windows has already:
# - the Unix group "administrators", with the current user in it: Mono's stand-in for Windows'
#   Administrators, which Form10_Load asks for;
# - the HKCU policies key that holds NoViewOnDrive, in Mono's registry;
# - stubs/ (cmd, explorer.exe) first on PATH, for the program's Shell lines.
set -euo pipefail
cd "$(dirname "$0")"
groupadd -f administrators
usermod -aG administrators "$(id -un)"
mkdir -p ~/.mono/registry/CurrentUser/software/microsoft/windows/currentversion/policies/explorer
export PATH="$PWD/stubs:$PATH"
if [ "${1:-}" = test ]; then
    exec xvfb-run -a dotnet test tests/WindowsApplication1.Tests.vbproj
fi
dotnet build src/WindowsApplication1.vbproj
if [ -n "${DISPLAY:-}" ]; then
    exec mono src/bin/Debug/net48/WindowsApplication1.exe
fi
exec xvfb-run -a mono src/bin/Debug/net48/WindowsApplication1.exe
