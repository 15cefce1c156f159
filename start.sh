#!/usr/bin/env bash
# Starts the program with mono in a data folder (default: data/ beside this script), building it
# first where the build is out of date. Usage: start.sh [FOLDER]
set -e
here=$(cd "$(dirname "$0")" && pwd)
exe="$here/src/bin/Debug/net48/ChristmasLinkPlayer.exe"
dotnet build "$here/src" -nologo -v q
"$here/prepare.sh" "${1:-$here/data}"
cd "${1:-$here/data}"
PATH="$here/stubs:$PATH" exec mono "$exe"
