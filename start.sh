#!/usr/bin/env bash
# Starts the stand-in server (stubs/servidor) on 127.0.0.1, then KCatch with its servidor setting
# pointed at it; the server stops when KCatch ends. Without a display KCatch runs in xvfb-run.
set -e
cd "$(dirname "$0")"
porta=${PORTA:-8080}
dotnet build src/kcatch.vbproj -nologo -v q
dotnet build stubs/servidor/servidor.vbproj -nologo -v q
sed -i "/name=\"servidor\"/,/<\/value>/ s#<value>.*</value>#<value>http://127.0.0.1:$porta/</value>#" src/bin/Debug/net48/kcatch.exe.config
mono stubs/servidor/bin/Debug/net48/servidor.exe "$porta" &
servidor=$!
trap 'kill $servidor' EXIT
[ -n "${DISPLAY:-}" ] || xvfb="xvfb-run -a"
MONO_IOMAP=all ${xvfb:-} mono src/bin/Debug/net48/kcatch.exe "$@"
