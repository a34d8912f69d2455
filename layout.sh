#!/usr/bin/env bash
# Lays out a working folder (default run/) where the Windows paths that WeldeLix names resolve as
# they do under Linux: there each is a plain file name, e.g. a file called 'c:\renrilia\pdf_icon.jpg'.
set -e
data="$(cd "$(dirname "$0")" && pwd)/data"
dir="${1:-run}"
mkdir -p "$dir"
rm -f "$dir/C:\\renrilia\\teamdata.mdb"
sqlite3 "$dir/C:\\renrilia\\teamdata.mdb" < "$data/teamdata.sql"
for f in "$data"/*.pdf "$data/pdf_icon.jpg"; do
  cp "$f" "$dir/c:\\renrilia\\$(basename "$f")"
done
