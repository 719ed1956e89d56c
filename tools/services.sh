#!/usr/bin/env bash
# Starts what the program needs on this machine: MariaDB with the database named in $1
# (created from the scripts on first use), CUPS with the PDF printer, the vendor-server
# stand-in, and Xvfb with the openbox window manager when there is no display. Sourced by start.sh, test.sh and .ci/run.
root=$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)
db=${1:-TaxSoftware}
"$root/tools/db-setup.sh" "$db" ${DB_FRESH:+--fresh} || { echo "database setup failed"; return 1; }
[ -x "$root/tools/cups-setup.sh" ] && "$root/tools/cups-setup.sh"
[ -x "$root/tools/server-setup.sh" ] && "$root/tools/server-setup.sh"
# A display left by an Xvfb that is gone (its lock and socket stay) is passed over.
if ! { [ -n "${DISPLAY:-}" ] && xdpyinfo >/dev/null 2>&1; }; then
  for n in $(seq 99 120); do
    export DISPLAY=:$n
    xdpyinfo >/dev/null 2>&1 && break
    [ -e /tmp/.X$n-lock ] && continue
    (Xvfb :$n -screen 0 1280x1024x24 >/dev/null 2>&1 &)
    for i in $(seq 20); do xdpyinfo >/dev/null 2>&1 && { (openbox >/dev/null 2>&1 &); break 2; }; sleep 0.5; done
  done
fi
export MONO_IOMAP=all
export PATH="$root/stubs/msiexec:$PATH"
