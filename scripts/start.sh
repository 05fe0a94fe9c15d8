#!/bin/bash
# Starts LightERP with everything it needs (see README.md).
ROOT=$(cd "$(dirname "$0")/.." && pwd)
source "$ROOT/scripts/services.sh"
dotnet build -v q -nologo "$ROOT/src/LightERP.vbproj" || exit 1
# The program runs in the Korean culture its dates are written for (yyyy-MM-dd); Mono needs no OS locale for it.
cd "$ROOT/src/bin/Debug/net48" && LANG=ko_KR.UTF-8 exec mono LightERP.exe
