#!/usr/bin/env bash
# Starts one part under Mono, building it first if needed: ./run.sh 045
# Every part runs in workdir/, so a file one part writes (d:\temp\employee.txt) is there for the next.
set -e
top=$(cd "$(dirname "$0")" && pwd)
proj=$(ls "$top/$1"_*/src/*.??proj)
out=$(dotnet build "$proj" -nologo -v:q 2>&1) || { echo "$out"; exit 1; }
mkdir -p "$top/workdir"
cd "$top/workdir"
MONO_TRACE_LISTENER=Console.Out exec mono "$(ls "$(dirname "$proj")"/bin/Debug/net48/*.exe)" "${@:2}"
