#!/usr/bin/env bash
# Starts one part under Mono, building it first if needed: ./run.sh 045
# Every part runs in workdir/, so a file one part writes (d:\temp\employee.txt) is there for the next.
set -e
top=$(cd "$(dirname "$0")" && pwd)
proj=$(ls "$top/$1"_*/src/*.??proj)
out=$(dotnet build "$proj" -nologo -v:q 2>&1) || { echo "$out"; exit 1; }
mkdir -p "$top/workdir"
cd "$top/workdir"
# 019 starts its programs with Shell: Mono looks a path's first word up here ("C:\Program" both as
# that name and as C:/Program) and runs a .NET program it finds; the stand-in answers to each name.
if [[ $1 == 019 ]]; then
  out=$(dotnet build "$top/stubs/HostProgram" -nologo -v:q 2>&1) || { echo "$out"; exit 1; }
  mkdir -p C: && for name in calc.exe 'C:\Program' C:/Program; do
    cp "$top/stubs/HostProgram/bin/Debug/net48/HostProgram.exe" "$name" && chmod +x "$name"; done
fi
MONO_TRACE_LISTENER=Console.Out exec mono "$(ls "$(dirname "$proj")"/bin/Debug/net48/*.exe)" "${@:2}"
