#!/usr/bin/env bash
# Builds the program and its tests, starts the printer's stand-in, and runs the tests under a
# virtual display.
set -eo pipefail
cd "$(dirname "$0")"
need=""
for p in mono-complete libgdiplus xvfb xauth poppler-utils; do dpkg -s "$p" >/dev/null 2>&1 || need="$need $p"; done
if [ -n "$need" ]; then apt-get update && DEBIAN_FRONTEND=noninteractive apt-get install -y $need; fi
bash ../stubs/cups-pdf.sh
dotnet build AppTests.vbproj -nologo -v q
runner=$(dotnet msbuild AppTests.vbproj -nologo -getProperty:NuGetPackageRoot)xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
cd bin/Debug/net48
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" AppTests.dll -noshadow | tee /tmp/apptests.log
awk '/Total:/ { gsub(",", ""); print "tests: " $3 - $5 - $7 - $9 " passed, " $5 + $7 " failed" }' /tmp/apptests.log
