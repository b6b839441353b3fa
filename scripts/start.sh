#!/usr/bin/env bash
# Installs what is missing, builds Job Tracker, and starts it under Mono on an X display.
set -e
cd "$(dirname "$0")/.."
bash scripts/setup.sh
dotnet build src -nologo -v q
. scripts/display.sh
cd src/bin/Debug/net48
exec mono JobTracker.exe
