#!/usr/bin/env bash
# Builds everything, then runs all tests on a display of their own (Xvfb), which it ends after.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build All.slnx
display=90
while [ -e /tmp/.X$display-lock ]; do display=$((display + 1)); done
Xvfb :$display -screen 0 1280x1024x24 >/dev/null 2>&1 &
xvfb=$!
# A home of their own: Mono's file dialog keeps its last folder there, and falls back to Desktop.
home=$(mktemp -d)
mkdir "$home/Desktop"
trap 'kill $xvfb; rm -rf "$home"' EXIT
sleep 1
cd tests/bin/Debug/net48
# The runner sits beside the programs, so that Application.StartupPath is their folder.
cp "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net452/* .
HOME=$home DISPLAY=:$display mono xunit.console.exe Tests.dll
