#!/usr/bin/env bash
# Starts JalribexEcho in a working folder that it prepares (default: run/JalribexEcho at the root):
# the backup folder C:\JalribexEcho\EchoBackUpData with both databases, jalribex2004.ini naming the
# Jalribex database with the sample temple. JalribexEcho.mdb and csv.mdb themselves are left out,
# so the start restores them. The program runs through a copy of the mono binary named after it
# (./JalribexEcho), so that Mono gives its process the program's name and a second copy started
# the same way (cd run/JalribexEcho && MONO_IOMAP=all ./JalribexEcho JalribexEcho.exe) finds it.
# Without a display it runs under Xvfb.
set -e
here=$(cd "$(dirname "$0")" && pwd)
work=${1:-$here/../run/JalribexEcho}
dotnet build -v q -nologo "$here/src/JalribexEcho.csproj" >/dev/null
rm -rf "$work" && mkdir -p "$work/C:/JalribexEcho/EchoBackUpData" "$work/C:/JALRIBEX2004" && cd "$work"
cat "$here/../001_mdbFieldAdd/data/Echo.sql" | sqlite3 C:/JalribexEcho/EchoBackUpData/JalribexEcho.mdb
sqlite3 C:/JalribexEcho/EchoBackUpData/csv.mdb "VACUUM"
printf '[Startup]\nJalribexFileName=Jalribex.mdb\nGenzaiFileName=Genzai2004.mdb\n' > C:/JALRIBEX2004/jalribex2004.ini
cat "$here/data/Jalribex.sql" "$here/data/Jalribex.sample.sql" | sqlite3 Jalribex.mdb
# Mono's File.Exists and Directory.Exists take C:\JalribexEcho\x as a file of that whole name, where
# its other File calls (MONO_IOMAP) take C:/JalribexEcho/x: links under the second names lead to the first.
mkdir -p C:/JalribexEcho/bin
for name in JalribexEcho.mdb csv.mdb; do ln -s "../../C:\\JalribexEcho\\$name" "C:/JalribexEcho/$name"; done
ln -s '../../../C:\JalribexEcho\bin\Reports\' C:/JalribexEcho/bin/Reports
cp -r "$here/src/bin/Debug/net48/." . && cp "$(readlink -f "$(command -v mono)")" JalribexEcho
export MONO_IOMAP=all
if [ -n "$DISPLAY" ]; then exec ./JalribexEcho JalribexEcho.exe; else exec xvfb-run -a ./JalribexEcho JalribexEcho.exe; fi
