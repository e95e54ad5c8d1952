#!/bin/bash
# Builds BELREZA, starts its MariaDB server and runs the program in the folder run/.
REPO=$(cd "$(dirname "$0")" && pwd)
dotnet build "$REPO/src/BELREZA.vbproj" -nologo -v q -clp:ErrorsOnly || exit 1
. "$REPO/scripts/env.sh"
cd "$WORK" && exec mono "$REPO/src/bin/Debug/net48/BELREZA.exe"
