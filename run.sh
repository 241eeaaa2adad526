#!/bin/sh
# Starts the program: builds it, lays the Windows fonts stand-in in its folder, and runs it from
# there with Windows paths mapped (MONO_IOMAP=all). Without a display: xvfb-run -a ./run.sh
set -e
cd "$(dirname "$0")"
dotnet build src -v q -nologo
cd src/bin/Debug/net48
sh ../../../../stubs/windows-fonts.sh .
MONO_IOMAP=all exec mono HALETAKP.exe "$@"
