#!/bin/bash
# Build and test: builds the program, the stand-in server and the tests, then runs the tests under Mono.
set -e
ROOT=$(cd "$(dirname "$0")/.." && pwd)
dotnet build -v q "$ROOT/src/VocTrainor.vbproj"
dotnet build -v q "$ROOT/stubs/OnlineServer/OnlineServer.vbproj"
dotnet build -v q "$ROOT/tests/VocTrainor.Tests/VocTrainor.Tests.vbproj"
source "$ROOT/scripts/services.sh"
timeout 900 mono "$HOME/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
  "$ROOT/tests/VocTrainor.Tests/bin/Debug/VocTrainor.Tests.dll" -noshadow "$@"
