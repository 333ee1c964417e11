#!/bin/sh
# makedb.sh DIR: makes the program's database files in DIR from the SQL beside this script
# where they are missing (a Yes/No column is No where a row leaves it out, as in Access), and the
# folders the settings name.
set -e
[ -n "$1" ] || { echo "usage: $0 DIR" >&2; exit 2; }
here=$(cd "$(dirname "$0")" && pwd)
mk() { [ -f "$2" ] || { rm -f "$2.tmp"; sed '/^CREATE TABLE/s/ YESNO\([,)]\)/ YESNO DEFAULT 0\1/g' "$1" | sqlite3 "$2.tmp" && mv "$2.tmp" "$2"; }; }
mkdir -p "$1/Default" "$1/REPORTS/REPORTS" "$1/REPORTS/EXCEL" "$1/KLUPP/IMPORT" "$1/KLUPP/ALLREADYIMPORTED" "$1/Lib" "$1/AddIn"
mk "$here/hieb.sql" "$1/netHIEB.accdb"
mk "$here/work.sql" "$1/Default/netWORK.accdb"
mk "$here/work.sql" "$1/netWORK.accdb"
# The seed calliper's transfer program (stubs/Kluppe) lies in the program folder: its folders by full path.
d=$(cd "$1" && pwd)
sqlite3 "$1/netHIEB.accdb" "UPDATE DefM0Kluppen SET KluppProgVerz='$d', DateiVerz='$d'||substr(DateiVerz,2) WHERE KluppProgVerz='.'"
