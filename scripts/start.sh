#!/usr/bin/env bash
# Starts Book Revolution on this machine: the local servers on 127.0.0.1 (scripts/services.sh, whose SQL Server
# stand-in creates the database from the schema script on first run), then the program under Mono
# (through xvfb-run when there is no display). Stops the servers when the program ends.
# usage: bash scripts/start.sh
set -u
cd "$(dirname "$0")/.."
root=$PWD
{ [ -f bin/BookRevolution/BookRevolution.exe ] && [ -f stubs/SqlServer/bin/Debug/SqlServer.dll ]; } || dotnet build Calriria.slnx -nologo -v:q || exit 1
source scripts/services.sh "$root/run"
trap stop_services EXIT
export MONO_IOMAP=all LANG=it_IT.UTF-8
xvfb=""; [ -z "${DISPLAY:-}" ] && xvfb="xvfb-run -a"
# The program looks for BookRevolution.exe.zip and .config in its working folder.
cd bin/BookRevolution
# When a newer version is published the program starts the updater and ends: wait for it before the servers stop
# (only for this run's updater, whose command line names this folder's Aggiornamento.exe).
$xvfb bash -c 'mono BookRevolution.exe "$@"; while pgrep -f "$(pwd -P)/Aggiornamento.exe" >/dev/null; do sleep 1; done' start "$@"
