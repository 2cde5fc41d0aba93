#!/usr/bin/env bash
# Starts the suite as its users start it, under Mono:
#   ./start.sh            the launcher (002); its tiles run Splash.exe <ArgName>
#   ./start.sh ArgName    one part through Splash, as its launcher tile does (e.g. ./start.sh PingPlus)
# Sets what the programs need on Linux (see README.md): MONO_IOMAP, LOCALAPPDATA and APPDATA, and an
# Xvfb display when none is set. Build first: dotnet build Suite.sln
set -e
here="$(cd "$(dirname "$0")" && pwd)"
export MONO_IOMAP=all
export LOCALAPPDATA="${LOCALAPPDATA:-$HOME/.local/share}"
export APPDATA="${APPDATA:-$HOME/.config}"
if [ -z "$DISPLAY" ]; then
  export DISPLAY=:99
  pgrep -f "Xvfb :99" >/dev/null || { Xvfb :99 -screen 0 1920x1200x24 >/dev/null 2>&1 & sleep 1; }
fi
bash "$here/install/link.sh"
# Windows commands the tools run, as stand-ins (stubs/hosts/samba/bin: "net view").
export PATH="$here/stubs/hosts/samba/bin:$PATH"
# The stand-in hosts (stubs/hosts) the tools talk to; they need root and their Debian packages (.ci/apt-packages).
if [ "$(id -u)" = 0 ]; then
  for s in "$here"/stubs/hosts/*/start.sh; do bash "$s" >/dev/null 2>&1 || echo "start.sh: $s did not start" >&2; done
fi
cd "$here/bin"
if [ $# -eq 0 ]; then
  exec mono GARLAVOApplicationLauncher.exe
else
  exec mono Splash.exe "$@"
fi
