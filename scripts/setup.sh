#!/bin/bash
# Setup: installs Mono, Xvfb, ImageMagick and CUPS with a PDF printer (Debian), then restores NuGet packages.
set -e
ROOT=$(cd "$(dirname "$0")/.." && pwd)
SUDO=$([ "$(id -u)" = 0 ] || echo sudo)
$SUDO apt-get update -qq
DEBIAN_FRONTEND=noninteractive $SUDO apt-get install -y -qq mono-devel libgdiplus xvfb xauth imagemagick cups printer-driver-cups-pdf
for p in src/VocTrainor.vbproj stubs/OnlineServer/OnlineServer.vbproj tests/VocTrainor.Tests/VocTrainor.Tests.vbproj; do
  dotnet restore "$ROOT/$p"
done
