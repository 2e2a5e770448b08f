#!/usr/bin/env bash
# Builds the program and runs its tests under Mono on a virtual display.
set -e
cd "$(dirname "$0")"
export MONO_IOMAP=all
xvfb-run -a dotnet test tests/Prirolix.Tests.vbproj -nologo
