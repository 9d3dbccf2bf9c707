#!/usr/bin/env bash
# Starts mdbFieldAdd in a working folder that it lays out anew (default: run/mdbFieldAdd at the
# root): the program with JalribexEcho.ini beside it, the Echo database as it was before the check
# under C:\JalribexEcho, and the dataconv.exe stand-in where Shell looks for it (Mono's Shell
# wants a file whose name is that whole path, then reads C:/JalribexEcho/dataconv.exe). Without a
# display it runs under Xvfb.
set -e
here=$(cd "$(dirname "$0")" && pwd)
work=${1:-$here/../run/mdbFieldAdd}
dotnet build -v q -nologo "$here/src/mdbFieldAdd.vbproj" >/dev/null
dotnet build -v q -nologo "$here/../stubs/dataconv/dataconv.csproj" >/dev/null
rm -rf "$work" && mkdir -p "$work/C:/JalribexEcho" && cd "$work"
cp -r "$here/src/bin/Debug/net48/." .
install -m 755 "$here/../stubs/dataconv/bin/Debug/net48/dataconv.exe" C:/JalribexEcho/
ln -s C:/JalribexEcho/dataconv.exe 'C:\JalribexEcho\dataconv.exe'
printf '[Startup]\nEchoFileName=C:\\JalribexEcho\\JalribexEcho.mdb\n' > JalribexEcho.ini
cat "$here/data/Echo.sql" "$here/data/Echo.sample.sql" | sqlite3 C:/JalribexEcho/JalribexEcho.mdb
export MONO_IOMAP=all
if [ -n "$DISPLAY" ]; then exec mono mdbFieldAdd.exe; else exec xvfb-run -a mono mdbFieldAdd.exe; fi
