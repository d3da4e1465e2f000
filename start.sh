#!/usr/bin/env bash
# Starts the screen: the database up (loaded once), the build, then the window on $DISPLAY.
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all DOTNET_CLI_TELEMETRY_OPTOUT=1 DOTNET_NOLOGO=1 FONTCONFIG_FILE="$PWD/fonts.conf"

db/setup.sh h1210ne
dotnet build src/H1210NE.vbproj -nologo -v q -clp:ErrorsOnly
cd src/bin/Debug/net48
exec mono H1210NE.exe "$@"
