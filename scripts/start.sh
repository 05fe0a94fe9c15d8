#!/bin/bash
# Starts LightERP with everything it needs (see README.md).
ROOT=$(cd "$(dirname "$0")/.." && pwd)
source "$ROOT/scripts/services.sh"
dotnet build -v q -nologo "$ROOT/src/LightERP.vbproj" || exit 1
cd "$ROOT/src/bin/Debug/net48" && exec mono LightERP.exe
