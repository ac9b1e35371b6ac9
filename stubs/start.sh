#!/usr/bin/env bash
# Starts the program under Mono against the Strecher stand-in: socat makes a pty pair whose
# ends are the files COM3 (the program's port 3) and STRECHER in the working folder, run/ by
# default. The settings, log and calibration files land in that folder too.
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
work=${1:-$root/run}
dotnet build "$root/src" -v q -nologo
dotnet build "$root/stubs/Strecher" -v q -nologo
mkdir -p "$work"
cd "$work"
socat pty,link=COM3,raw,echo=0 pty,link=STRECHER,raw,echo=0 &
trap 'kill $(jobs -p) 2>/dev/null' EXIT
while [ ! -e STRECHER ] || [ ! -e COM3 ]; do sleep 0.1; done
mono "$root/stubs/Strecher/bin/Debug/net48/Strecher.exe" STRECHER &
mono "$root/src/bin/Debug/net48/Scom.exe"
