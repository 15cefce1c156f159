#!/usr/bin/env bash
# Prepares a data folder as the installer prepares the install folder on Windows: the five list
# files (empty where missing), the names under which the program reads them, and the Firefox
# stand-in under the names that the program checks and starts. Usage: prepare.sh FOLDER
set -e
here=$(cd "$(dirname "$0")" && pwd)
mkdir -p "$1"
cd "$1"
for f in Links.txt Descs.txt Secs.txt Time.txt hrmnsec.txt; do
  touch "$f"
  ln -sfn "$f" "C:\\Program Files\\Christmas Link Player\\$f"
done
mkdir -p "C:/Program Files/Mozilla Firefox"
ln -sfn "$here/stubs/firefox" "C:/Program Files/Mozilla Firefox/firefox.exe"
ln -sfn "$here/stubs/firefox" "C:\\Program Files\\Mozilla Firefox\\firefox.exe"
ln -sfn "C:/Program Files/Mozilla Firefox" "C:\\Program Files\\Mozilla Firefox"
