#!/bin/bash
# Builds TelriLix, its tests and the stand-in server, starts the stand-in on localhost:8089 (and a
# CUPS PDF printer where cups is installed),
# runs the tests under Mono and Xvfb, then stops the stand-in.
set -euo pipefail
cd "$(dirname "$0")/.."
# a PDF printer through CUPS, where it is installed: Mono's print preview needs a printer
if command -v cupsd >/dev/null && [ -e /usr/lib/cups/backend/cups-pdf ]; then
  lpstat -r 2>/dev/null | grep -q "is running" || cupsd
  for i in $(seq 20); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.5; done
  lpstat -p PDF >/dev/null 2>&1 || { lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd && lpadmin -d PDF; }
fi
dotnet build stubs/StandInServer/StandInServer.vbproj -nologo -v q
dotnet build tests/TelriLix.Tests.vbproj -nologo -v q
mono stubs/StandInServer/bin/Debug/net48/StandInServer.exe 8089 >/tmp/StandInServer.log 2>&1 &
STUB=$!
trap 'kill $STUB 2>/dev/null || true' EXIT
export MONO_IOMAP=all
xvfb-run -a -s "-screen 0 1280x1024x24" mono "$HOME/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" tests/bin/Debug/net48/TelriLix.Tests.dll -parallel none
