#!/usr/bin/env bash
# Starts the web service stand-in on 127.0.0.1, runs TermGrps under Mono through it, and stops
# the stand-in when the program ends.  PORT picks the stand-in's port (8765).
set -e
cd "$(dirname "$0")"
PORT=${PORT:-8765}
dotnet build -v q -nologo src >/dev/null
dotnet build -v q -nologo stubs/WebService >/dev/null
mono stubs/WebService/bin/Debug/net48/WebService.exe "$PORT" &
ws=$!
trap 'kill $ws' EXIT
until (exec 3<>/dev/tcp/127.0.0.1/"$PORT") 2>/dev/null; do sleep 0.2; done
FONTCONFIG_FILE=$PWD/fonts.conf http_proxy=http://127.0.0.1:$PORT MONO_IOMAP=all mono src/bin/Debug/net48/TermGrpsDORLERIA.exe
