#!/bin/bash
# Builds and starts the program under Mono: on the current DISPLAY, or in Xvfb when there is none.
set -e
cd "$(dirname "$0")"
. ./env.sh
dotnet build src/part.vbproj -c Release -v q -nologo
exe=src/bin/Release/net48/常用测量计算系统.exe
if [ -n "$DISPLAY" ]; then mono "$exe"; else xvfb-run -a mono "$exe"; fi
