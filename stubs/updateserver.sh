#!/bin/sh
# Stand-in for the maker's update server: serves the folder ZENLEVIK_upd/ (or the folder $2) over HTTP on
# 127.0.0.1, port 8000 (or $1), for the setting UpdateServer http://127.0.0.1:8000/. The folder holds what
# ZENLEVIK fetches: ZENLEVIK.exe.manifest (the version on the server), version.txt (that version, no line
# end) and ZENLEVIK.exe, a newer build that is put there by hand (README.md).
here=$(cd "$(dirname "$0")" && pwd)
exec python3 -m http.server "${1:-8000}" --bind 127.0.0.1 --directory "${2:-$here/ZENLEVIK_upd}"
