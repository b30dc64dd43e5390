#!/usr/bin/env bash
# Starts the program: lays down what the data folder lacks, as an installer would, then runs it
# under Mono. Arguments (for example a .crioc file to import) are handed to the program.
set -euo pipefail
cd "$(dirname "$0")/.."
bash scripts/prepare-data.sh
# The stand-in for the Windows calculator (stubs/Calc/Calc.exe) is found first on PATH.
export PATH="$PWD/stubs/Calc:$PATH"
export MONO_IOMAP=all
exec mono 002_DorriNor/src/bin/Debug/DorriNor.exe "$@"
