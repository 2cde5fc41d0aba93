#!/usr/bin/env bash
# Builds the suite and runs every test (set DISPLAY, MONO_IOMAP, LOCALAPPDATA and APPDATA first, as .ci/run does).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build Suite.sln -nologo -v q
dotnet test Suite.sln --no-build -nologo
