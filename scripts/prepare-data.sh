#!/usr/bin/env bash
# Lays down what the program's data folder lacks, as the installer did: the folder itself
# (MetodosShared.GetBaseFolder, CommonApplicationData is /usr/share under Mono), the main database
# dorriNorBD.mdb made from the schema with sqlite3 (an SQLite file for the stand-in Jet engine in
# stubs/JetOleDb), the plug-in database (ManagerBD.GetPluginDBConnection; no
# tables) and the language dictionary. Nothing present is touched. Usage: prepare-data.sh [folder]
set -euo pipefail
root="$(cd "$(dirname "$0")/.." && pwd)"
data="${1:-/usr/share/BRAVETRO Equine Software}"

mkdir -p "$data"
if [ ! -e "$data/dorriNorBD.mdb" ]; then
    sqlite3 "$data/dorriNorBD.mdb" < "$root/003_GalriRel/src/dorriNorBD.sql"
fi
if [ ! -e "$data/BRAVETROPluginBD.mdb" ]; then
    sqlite3 "$data/BRAVETROPluginBD.mdb" "PRAGMA user_version = 0; VACUUM;"
fi
if [ ! -e "$data/dorriNorLang.xml" ] && [ -e "$root/006_FormTranslator/src/dorriNorLang.xml" ]; then
    cp "$root/006_FormTranslator/src/dorriNorLang.xml" "$data/dorriNorLang.xml"
fi
