#!/usr/bin/env bash
# Builds the program and starts it under Mono. Needs a display: on a machine without one, run
# `xvfb-run -a ./start.sh`.
set -e
cd "$(dirname "$0")"
dotnet build src/Prirolix.vbproj -nologo -v q
# The program reads the screen DPI that Windows keeps in the registry (MDIMain_Load); Mono's
# registry starts empty, so 96 DPI is written where the value is absent.
seed() { [ -f "$1/values.xml" ] || { mkdir -p "$1"; printf '<values><value name="%s" type="int">96</value></values>\n' "$2" > "$1/values.xml"; }; }
seed "${MONO_REGISTRY_PATH:-/etc/mono/registry}/LocalMachine/software/microsoft/windows nt/currentversion/fontdpi" logPixels
seed "$HOME/.mono/registry/CurrentUser/control panel/desktop/windowmetrics" AppliedDPI
cd src/bin/Debug/net48
MONO_IOMAP=all exec mono Prirolix.exe
