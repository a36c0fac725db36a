#!/usr/bin/env bash
# Builds and starts the viewer, with the printer's stand-in running. Without a display it starts
# under xvfb-run.
set -e
cd "$(dirname "$0")"
need=""
for p in mono-complete libgdiplus xvfb xauth; do dpkg -s "$p" >/dev/null 2>&1 || need="$need $p"; done
if [ -n "$need" ]; then apt-get update && DEBIAN_FRONTEND=noninteractive apt-get install -y $need; fi
bash stubs/cups-pdf.sh
dotnet build src/App.vbproj -c Release -nologo -v q
cd src/bin/Release/net48
export MONO_IOMAP=all
if [ -n "$DISPLAY" ]; then exec mono App.exe; fi
exec xvfb-run -a -s "-screen 0 1280x1024x24" mono App.exe
