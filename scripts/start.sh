#!/bin/bash
# Start: runs VocTrainor under Mono with the stand-in server, CUPS and (without a DISPLAY) Xvfb.
ROOT=$(cd "$(dirname "$0")/.." && pwd)
source "$ROOT/scripts/services.sh"
[ -f "$ROOT/src/bin/Debug/VocTrainor.exe" ] || dotnet build -v q "$ROOT/src/VocTrainor.vbproj"
exec mono "$ROOT/src/bin/Debug/VocTrainor.exe" "$@"
