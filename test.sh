#!/usr/bin/env bash
# Builds every project of the solution, starts what the tests need (the directory server of
# stubs/ldap, the hosts' C$ shares of stubs/hosts) and runs every test under Mono and Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all PATH="$PWD/stubs/bin:$PATH"
stubs/hosts/setup.sh
eval "$(stubs/ldap/start.sh)"
trap stubs/ldap/stop.sh EXIT
dotnet build All.slnx -nologo -v q
xvfb-run -a -s "-screen 0 1280x1024x24 -noreset" dotnet test All.slnx --no-build -nologo -m:1
