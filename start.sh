#!/usr/bin/env bash
# Starts LimeEdit (default) or Update from bin/ under Mono, with the stand-in of the update and web
# servers (stubs/update-server), reached through http_proxy. LimeEdit opens the FILE given after it.
# The server stays up for the updater that LimeEdit starts; a second one finds the port taken and ends.
here=$(cd "$(dirname "$0")" && pwd)
[ $# -gt 1 ] && file=$(realpath -m -- "$2")
python3 "$here/stubs/update-server/serve.py" 8808 >/dev/null 2>&1 &
export http_proxy=http://127.0.0.1:8808/ MONO_IOMAP=all
cd "$here/bin"
exec mono "${1:-LimeEdit}.exe" ${file:+"$file"}
