#!/usr/bin/env bash
# Builds every project of the solution and runs every test under Mono and Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build All.slnx -nologo -v q
xvfb-run -a dotnet test All.slnx --no-build -nologo
