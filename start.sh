#!/usr/bin/env bash
# Builds the program if needed, makes Mdb/Data.Mdb from Mdb/schema.sql where it is missing, starts
# the PDF printer and starts the program from src/, one level below Mdb/.
set -e
cd "$(dirname "$0")"
dotnet build src/ShogaiHyoka.vbproj -nologo -v q -clp:ErrorsOnly
[ -f Mdb/Data.Mdb ] || sqlite3 Mdb/Data.Mdb < Mdb/schema.sql
bash stubs/pdf-printer.sh
cd src
MONO_IOMAP=all LANG=ja_JP.UTF-8 exec mono bin/Debug/net48/ShogaiHyoka.exe
