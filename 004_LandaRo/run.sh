#!/usr/bin/env bash
# Starts LandaRo (frmSearchGenzai) in a working folder that it prepares (default: run/LandaRo at
# the root): jalribex2004.ini under the name the code reads, and the Genzai database with sample
# rows. Without a display it runs under Xvfb.
set -e
here=$(cd "$(dirname "$0")" && pwd)
work=${1:-$here/../run/LandaRo}
dotnet build -v q -nologo "$here/src/LandaRo.vbproj" >/dev/null
mkdir -p "$work" && cd "$work"
mkdir -p C:/JALRIBEX2004
printf '[Startup]\nGenzaiFileName=Genzai2004.mdb\n' > C:/JALRIBEX2004/jalribex2004.ini
rm -f Genzai2004.mdb && cat "$here/data/Genzai.sql" "$here/data/Genzai.sample.sql" | sqlite3 Genzai2004.mdb
export MONO_IOMAP=all
exe="$here/src/bin/Debug/net48/LandaRo.exe"
if [ -n "$DISPLAY" ]; then exec mono "$exe"; else exec xvfb-run -a mono "$exe"; fi
