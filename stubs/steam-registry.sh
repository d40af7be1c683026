#!/usr/bin/env bash
# Stand-in for what Steam and the games leave in the per-user registry: writes it into Mono's
# registry for $HOME ($HOME/.mono/registry), for the Steam stand-in laid out in folder $1.
# --second-card adds a second graphics card under another game's key, so the card chooser opens.
# Usage: stubs/steam-registry.sh STEAM_FOLDER [--second-card]
set -e
steam=$(cd "$1" && pwd)
reg=$HOME/.mono/registry/CurrentUser/software/valve
rm -rf "$reg"
values() { # key folder, then name, type and value of each value
  local dir=$reg/$1; shift; mkdir -p "$dir"
  { echo '<values>'; while [ $# -gt 0 ]; do printf '<value name="%s"\ntype="%s">%s</value>\n' "$1" "$2" "$3"; shift 3; done; echo '</values>'; } > "$dir/values.xml"
}
values steam SteamPath string "$steam" SourceModInstallPath string "$(echo "$steam/steamapps/SourceMods" | tr / '\\')"
for id in 220 240 300 380 440; do values "steam/apps/$id" LaunchOptions string ""; done
values source/cstrike/settings DeviceID int 1554 VendorID int 4318
if [ "$2" = --second-card ]; then values source/hl2/settings DeviceID int 38008 VendorID int 4098; fi
