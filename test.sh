#!/usr/bin/env bash
# Builds the suite and runs every test (set DISPLAY, MONO_IOMAP, LOCALAPPDATA and APPDATA first, as .ci/run does).
set -uo pipefail
cd "$(dirname "$0")"
dotnet build Suite.sln -nologo -v q || exit 1
log=$(mktemp)
# A test host that hangs is ended (and its test reported failed) rather than holding the run.
# One test project at a time: they share one display, one settings file per test host and the stand-ins.
dotnet test Suite.sln --no-build -nologo -m:1 --blame-hang-timeout 8m --blame-hang-dump-type none 2>&1 | tee "$log"
rc=${PIPESTATUS[0]}
# One closing line over all test projects.
awk '/Failed: +[0-9]+, Passed: +[0-9]+/ { gsub(/,/, ""); for (i = 1; i <= NF; i++) { if ($i == "Failed:") f += $(i+1); if ($i == "Passed:") p += $(i+1) } }
     END { printf "%d passed, %d failed\n", p, f }' "$log"
rm -f "$log"
exit $rc
