#!/usr/bin/env bash
# Starts LimeEdit (default) or Update from bin/ under Mono, with the stand-ins of the update and web
# servers (stubs/update-server, reached through http_proxy) and of the desktop's browser (stubs/browser).
# The server stays up for the updater that LimeEdit starts; a second one finds the port taken and ends.
here=$(cd "$(dirname "$0")" && pwd)
python3 "$here/stubs/update-server/serve.py" 8808 >/dev/null 2>&1 &
export http_proxy=http://127.0.0.1:8808/ PATH="$here/stubs/browser:$PATH" MONO_IOMAP=all
cd "$here/bin"
exec mono "${1:-LimeEdit}.exe"
