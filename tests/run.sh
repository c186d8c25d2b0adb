#!/bin/bash
# Builds the program and its tests (with the update server stand-in they start), then runs the
# tests under Mono from their own folder, on the display or on Xvfb where there is none.
set -e
cd "$(dirname "$0")/.."
dotnet build src/treeview.vbproj -c Release
dotnet build tests/treeview.Tests.vbproj -c Release
cd tests/bin/Release/net48
export MONO_IOMAP=all
if [ -n "$DISPLAY" ]; then
  mono treeview.Tests.exe
else
  xvfb-run -a mono treeview.Tests.exe
fi
