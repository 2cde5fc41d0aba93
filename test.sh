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
# A test host that Mono itself ends (a native crash, seen once in 006's run: "malloc(): memory corruption")
# aborts its project's run; when no test failed, each such project is run once more and must pass.
aborted=$(awk '/^Test run for / { p = $4 } /^Test Run Aborted/ { sub(/\/bin\/.*/, "", p); print p }' "$log" | sort -u)
if [ "$rc" -ne 0 ] && [ -n "$aborted" ] && ! grep -q "^Failed!" "$log"; then
  rc=0
  for p in $aborted; do
    echo "Run once more after its test host crashed: $p"
    dotnet test "$p" --no-build -nologo --blame-hang-timeout 8m --blame-hang-dump-type none || rc=1
  done
fi
# One closing line over all test projects.
awk '/Failed: +[0-9]+, Passed: +[0-9]+/ { gsub(/,/, ""); for (i = 1; i <= NF; i++) { if ($i == "Failed:") f += $(i+1); if ($i == "Passed:") p += $(i+1) } }
     END { printf "%d passed, %d failed\n", p, f }' "$log"
rm -f "$log"
exit $rc
