#!/usr/bin/env bash
# Starts WelnoZo with its stand-ins: the SQL Server stand-in on 127.0.0.1:14330, keeping its data
# in data/WelnoZo.db, and the update server on 127.0.0.1:8765. Both stop when the program ends.
set -e
cd "$(dirname "$0")"
dotnet build src/WelnoZo.vbproj -v q -nologo >/dev/null
dotnet build stubs/SqlServer/SqlServer.vbproj -v q -nologo >/dev/null
mkdir -p data
dotnet stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll 14330 data/WelnoZo.db db/WelnoZo.sql & sql=$!
python3 -m http.server 8765 --bind 127.0.0.1 --directory stubs/Update >/dev/null 2>&1 & web=$!
trap 'kill $sql $web 2>/dev/null' EXIT
for port in 14330 8765; do
    until (echo >/dev/tcp/127.0.0.1/$port) 2>/dev/null; do sleep 0.2; done
done
MONO_IOMAP=all mono src/bin/Debug/net48/WelnoZo.exe
