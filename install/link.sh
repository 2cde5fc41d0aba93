#!/usr/bin/env bash
# Points the Program Files path that the first-run code reads (/GARLAVO/Network Engineers Toolkit under
# Mono on Linux) at install/ of this checkout. Needs root; without it first-run copies are skipped.
here="$(cd "$(dirname "$0")" && pwd)"
if mkdir -p /GARLAVO 2>/dev/null; then
  ln -sfn "$here" "/GARLAVO/Network Engineers Toolkit"
else
  echo "install/link.sh: cannot write /GARLAVO (not root); first-run files are not found" >&2
fi
