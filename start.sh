#!/bin/bash
# Startet den Configurator unter Mono mit einer Kopie des Platzhalter-Spiels aus stubs/,
# damit ein Versuch den Checkout nicht ändert. Beide Editionen zeigen in der Registry
# (bei Mono ein Ordner, MONO_REGISTRY_PATH) auf diese Kopie.
set -e
cd "$(dirname "$0")"
dotnet build src/Configurator8.vbproj -nologo -v q
work=$(mktemp -d)
cp -r stubs/game "$work/game"
for key in "emergency 4" "emergency 4 deluxe"; do
  mkdir -p "$work/registry/LocalMachine/software/$key"
  echo "<values><value name=\"InstallDir\" type=\"string\">$work/game</value></values>" > "$work/registry/LocalMachine/software/$key/values.xml"
done
echo "Spielkopie: $work/game"
export MONO_REGISTRY_PATH="$work/registry" MONO_IOMAP=all LANG=de_DE.UTF-8
if [ -z "$DISPLAY" ]; then
  exec xvfb-run -a mono src/bin/Debug/net48/Configurator8.exe
fi
exec mono src/bin/Debug/net48/Configurator8.exe
