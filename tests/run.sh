#!/bin/bash
# Baut das Programm und die Tests und führt alle Tests unter Mono und Xvfb aus.
set -e
cd "$(dirname "$0")/.."
dotnet build tests/Configurator8.Tests.vbproj -nologo -v q
out=tests/bin/Debug/net48
pakete=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
cp "$pakete/xunit.runner.console/2.9.3/tools/net472/"* "$out/"
export MONO_IOMAP=all LANG=de_DE.UTF-8 MONO_REGISTRY_PATH="$(mktemp -d)"
# Eigenes Netz nur mit Loopback: der Mitspieler-Abgleich bindet die erste Adresse des Rechners,
# die hier 127.0.0.1 ist, und nichts verbindet sich nach außen.
exec unshare -n sh -c 'ip link set lo up && exec timeout 900 xvfb-run -a mono "$@"' sh "$out/xunit.console.exe" "$out/Configurator8.Tests.dll" "$@"
