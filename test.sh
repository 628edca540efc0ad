#!/usr/bin/env bash
# Installs what is missing, builds the manager, its stand-ins and its tests, and runs the tests
# under Mono on a virtual display.
set -euo pipefail
cd "$(dirname "$0")"
packages="mono-runtime libmono-system-windows-forms4.0-cil mono-devel libmono-system-xml-linq4.0-cil xvfb xauth xdotool"
if ! dpkg -s $packages > /dev/null 2>&1; then
    sudo=$([ "$(id -u)" = 0 ] || echo sudo)
    $sudo apt-get update
    $sudo env DEBIAN_FRONTEND=noninteractive apt-get install -y $packages
fi
dotnet build tests/FlatOut2Manager.Tests -o build/tests
cd build/tests
MONO_IOMAP=all xvfb-run -a mono xunit.console.exe FlatOut2Manager.Tests.dll -noshadow -parallel none
