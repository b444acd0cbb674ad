#!/usr/bin/env bash
# The start command: builds the program, makes the local databases (setup-db.sh), starts the web
# stand-in on loopback and runs Corcel.exe under Mono on the user's display ($DISPLAY).
set -e
cd "$(dirname "$0")"
dotnet build stubs/WebStub/WebStub.vbproj -nologo -v q
./setup-db.sh

out=src/bin/Debug
# The model database's host comes from the program's INI: point it at this machine.
grep -qs '^ServidorModelo=' "$out/Veltatia.ini" || printf '[Veltatia]\r\nServidorModelo=localhost\r\n' >> "$out/Veltatia.ini"

if ! (exec 3<>/dev/tcp/127.0.0.1/8765) 2>/dev/null; then
  mono stubs/WebStub/bin/Debug/WebStub.exe 8765 >/tmp/corcel-webstub.log 2>&1 &
  sleep 2
fi

export LANG=pt_BR.UTF-8 MONO_IOMAP=all http_proxy=http://127.0.0.1:8765
cd "$out"
exec mono Corcel.exe
