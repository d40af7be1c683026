#!/usr/bin/env bash
# Starts the program on top of the Steam stand-in: lays stubs/steam out afresh in run/steam,
# writes what Steam leaves in the registry into run/home, and runs the program under Mono from
# run/app, the folder that holds builds.xml, games.xml, config.xml and presets.xml.
# Usage: stubs/start.sh [--second-card]
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
run=$root/run
dotnet build "$root/src" -nologo -v q
mkdir -p "$run/app" "$run/home"
rm -rf "$run/steam" && cp -r "$root/stubs/steam" "$run/steam"
cp -n "$root/src/builds.xml" "$root/src/games.xml" "$run/app/"
export XAUTHORITY=${XAUTHORITY:-$HOME/.Xauthority} HOME=$run/home MONO_IOMAP=all
"$root/stubs/steam-registry.sh" "$run/steam" "$@"
cd "$run/app" && exec mono "$root/src/bin/Debug/net48/SourceSettings.exe"
