#!/bin/bash
# Starts ZenvaLin on a SQLite database file (default ~/ZenvaLin/ZenvaLin.db). A new database first gets src/seed.sql.
# The connection string goes to the program as its "shortcut file" argument (first line = connection string).
# Without a display (no DISPLAY set) the program runs under xvfb-run.
here=$(cd "$(dirname "$0")" && pwd)
db=$(readlink -m "${1:-$HOME/ZenvaLin/ZenvaLin.db}")
mkdir -p "$(dirname "$db")"
[ -s "$db" ] || sqlite3 "$db" < "$here/src/seed.sql" || exit 1
shortcut="$(dirname "$db")/$(basename "$db" .db).lnk.txt"
echo "XpoProvider=SQLite;Data Source=$db" > "$shortcut"
exe="$here/src/bin/Debug/net48/ZenvaLin.exe"
export MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then exec mono "$exe" "$shortcut"; else exec xvfb-run -a mono "$exe" "$shortcut"; fi
