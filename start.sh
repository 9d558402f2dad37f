#!/bin/bash
# Starts FenveVik under Mono. The data root (FENVEVIK_DATA, by default data-root/ here, not tracked)
# is the working directory: the program reads C:\LanvaVan_Data\Torveno_Data\Torveno.ini as
# LanvaVan_Data/Torveno_Data/Torveno.ini under it. A missing settings file, database, picture/ or
# video/ folder is made there first.
set -e
here=$(cd "$(dirname "$0")" && pwd)
root=${FENVEVIK_DATA:-$here/data-root}
dotnet build "$here/src/FenveVik.vbproj" -nologo -v q
bin=$here/src/bin/Debug/net48
data=$root/LanvaVan_Data/Torveno_Data
mkdir -p "$data/picture" "$data/video"
[ -f "$data/Torveno.ini" ] || cp "$bin/Data/Torveno.ini" "$data/"
[ -f "$data/Torveno.db" ] || sqlite3 "$data/Torveno.db" < "$bin/Data/Torveno.sql"
cp -n "$bin/Data/picture/"* "$data/picture/"
cd "$root"
MONO_IOMAP=all exec mono "$bin/FenveVik.exe"
