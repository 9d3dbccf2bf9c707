#!/usr/bin/env bash
# Runs the PostKit2 example in run/PostKit2 (or the folder given) on a copy of the sample dictionary
# (002_PostKit2/dic), with the licence stand-in (stubs/licence) serving on 127.0.0.1 as the
# dictionary maker's service. Pick an entry when ReadDialog shows its list. Without a display it
# runs under Xvfb.
set -e
here=$(cd "$(dirname "$0")" && pwd)
work=${1:-$here/../run/PostKit2}
dotnet build -v q -nologo "$here/example/Example.csproj" >/dev/null
dotnet build -v q -nologo "$here/../stubs/licence/licence.csproj" >/dev/null
rm -rf "$work" && mkdir -p "$work" && cp -r "$here/dic" "$work/dic" && cd "$work"
mono "$here/../stubs/licence/bin/Debug/net48/licence.exe" http://127.0.0.1:8750/ >/dev/null &
trap 'kill $!' EXIT
export POSTKIT2_DIC_SERVICE=http://127.0.0.1:8750/
exe="$here/example/bin/Debug/net48/Example.exe"
if [ -n "$DISPLAY" ]; then mono "$exe" dic; else xvfb-run -a mono "$exe" dic; fi
