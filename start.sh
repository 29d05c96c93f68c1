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
# Alle Starts teilen ein eigenes Netz nur mit Loopback: zwei Kopien können den Mitspieler-Abgleich
# über 127.0.0.1 versuchen, ohne dass etwas den Rechner verlässt.
ip netns add configurator8 2>/dev/null || true
ip -n configurator8 link set lo up
if [ -z "$DISPLAY" ]; then
  exec ip netns exec configurator8 xvfb-run -a mono src/bin/Debug/net48/Configurator8.exe
fi
exec ip netns exec configurator8 mono src/bin/Debug/net48/Configurator8.exe
