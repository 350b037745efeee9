#!/usr/bin/env bash
# Starts one of the programs under Mono: ./run.sh 001|002|003|004 (after `dotnet build All.slnx`).
# Mono names every other process after its own binary (mono-sgen), so the programs' single-instance
# check, which looks for processes named after the program, would never see a second copy: the
# program runs in a copy of Mono's binary that carries the program's name. Event-log entries (Help
# without its .chm) are kept as files under obj/eventlog.
set -euo pipefail
cd "$(dirname "$0")"
name=$(basename "$1"_*/src/*.vbproj .vbproj)
exe=$(echo "$1"_*/src/bin/Debug/net48/"$name".exe)
mkdir -p obj/run
[ obj/run/"$name" -nt /usr/bin/mono-sgen ] || cp /usr/bin/mono-sgen obj/run/"$name"
export MONO_IOMAP=all PATH="$PWD/stubs/bin:$PATH" MONO_EVENTLOG_TYPE=local:"$PWD/obj/eventlog"
exec obj/run/"$name" "$exe"
