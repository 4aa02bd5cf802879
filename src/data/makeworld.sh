#!/bin/bash
# Creates the sample world of WELRIVIA.NET once, beside the program:
#     makeworld.sh <exe-folder>
# Reads <exe-folder>/Config.dat (copied there from src/Config.dat if missing) and builds, with the
# sqlite3 CLI, every database it names from the SQL files beside this script, plus the news and
# Feindaufklaerung files. Relative paths count from the exe folder. Does nothing if the main
# database already exists (delete the _DATA folder to start over).
set -euo pipefail

here=$(cd "$(dirname "$0")" && pwd)
exe=${1:?usage: makeworld.sh <exe-folder>}
cd "$exe"
[ -f Config.dat ] || cp "$here/../Config.dat" Config.dat

# value of a Config.dat key (keys ignore case, last one wins), backslashes turned into /
cfg() { sed -n "s/^[[:space:]]*$1[[:space:]]*=[[:space:]]*//Ip" Config.dat | tr -d '\r' | tr '\\' '/' | tail -n 1; }

main=$(cfg mainDBpath)
if [ -z "$main" ]; then echo "makeworld: mainDBpath missing in Config.dat" >&2; exit 1; fi
if [ -e "$main" ]; then echo "makeworld: $main exists, world left as it is"; exit 0; fi

# new database file from SQL files; the directory is created as needed
mkdb() {
    local file=$1; shift
    mkdir -p "$(dirname "$file")"
    rm -f "$file"
    cat "$@" | sqlite3 "$file"
}

mkdb "$(cfg Kartenpath)"          "$here/karte.sql"
mkdb "$(cfg Crossrefpath)"        "$here/crossref.sql"
mkdb "$(cfg SLpath)"              "$here/sl.sql"
mkdb "$(cfg TempPath)"            "$here/tempdata.sql"
mkdb "$(cfg AIpath)"              "$here/ai.sql"
mkdb "$(cfg Bestiriumpath)Bestiarium.mdb" "$here/bestiarium.sql"

# realm files: reichDBpath<Monat>/<DBName>.mdb for every month and realm of the main database;
# realm.sql is realm 1, realm_<DBName>.sql (if present) turns it into another realm
mkdb "$main.tmp" "$here/main.sql"
reich=$(cfg reichDBpath)
for m in $(sqlite3 "$main.tmp" "SELECT zug FROM monat ORDER BY zug"); do
    for n in $(sqlite3 "$main.tmp" "SELECT DBName FROM DBHandle ORDER BY Nummer"); do
        extra=()
        [ -f "$here/realm_$n.sql" ] && extra=("$here/realm_$n.sql")
        mkdb "$reich$m/$n.mdb" "$here/realm.sql" "${extra[@]}"
    done
done

news=$(cfg NewsPath)
mkdir -p "$news"
cp "$here/Events.log" "$here/Monatsinfos.log" "$news/"
fa=$(cfg Feindaufklaerungspath)
mkdir -p "$(dirname "$fa")"
cp "$here/Feindaufklaerung.dat" "$fa"
for d in "$(cfg Zippath)" "$(cfg Documentpath)"; do [ -n "$d" ] && mkdir -p "$d"; done
# stand-in for the server's share \\<ServerIP>\WELRIVIAData, which Mono (MONO_IOMAP=all) puts at /<ServerIP>/WELRIVIAData
mkdir -p "/$(cfg ServerIP)/WELRIVIAData/Kartendaten" "/$(cfg ServerIP)/WELRIVIAData/Feindaufklaerung"

mv "$main.tmp" "$main"
echo "makeworld: sample world created in $(pwd)"
