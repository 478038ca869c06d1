#!/usr/bin/env bash
# Builds and starts the program: first the SQL Server stand-in on 127.0.0.1:14330 (unless it is running
# already; its database is ~/.qygl/standin.db), then start.exe, under Xvfb where there is no display.
set -u
cd "$(dirname "$0")"
dotnet build src -nologo -v q || exit 1
dotnet build stubs/SqlServer -nologo -v q || exit 1
if ! (exec 3<>/dev/tcp/127.0.0.1/14330) 2>/dev/null; then
  mkdir -p ~/.qygl
  nohup mono stubs/SqlServer/bin/Debug/net48/SqlServer.exe 14330 ~/.qygl/standin.db src/schema.sql > ~/.qygl/standin.log 2>&1 &
  for i in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/14330) 2>/dev/null && break; sleep 0.2; done
fi
cd src/bin/Debug/net48
if [ -n "${DISPLAY:-}" ]; then MONO_IOMAP=all exec mono start.exe; else MONO_IOMAP=all exec xvfb-run -a mono start.exe; fi
