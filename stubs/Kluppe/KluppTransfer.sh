#!/bin/sh
# Stand-in for the transfer program of a calliper (the device software that formKluppdat starts
# with Shell, named by DefM0Kluppen/IniM0Kluppe). It reads the trees held in the calliper's
# memory and delivers them as the data file into the import folder; both are named in the INI
# file beside it. An empty memory delivers an empty data file.
cd "$(dirname "$0")"
ini() { sed -n "s/^$1=//p" KluppTransfer.ini | tr -d '\r' | tr '\\' /; }
cat "$(ini Speicher)" > "$(ini Datei)"
