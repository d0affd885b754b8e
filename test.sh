#!/usr/bin/env bash
# Builds WelnoZo, its stand-ins and its tests, starts the stand-ins (SQL Server on 127.0.0.1:14331
# with a fresh database, the update server on 127.0.0.1:8766), runs the tests under Mono and Xvfb,
# and ends with the line "N passed, N failed".
set -e
cd "$(dirname "$0")"
dotnet build stubs/SqlServer/SqlServer.vbproj -v q -nologo
dotnet build tests/WelnoZo.Tests/WelnoZo.Tests.vbproj -v q -nologo
database=$(mktemp -u --suffix .db)
dotnet stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll 14331 "$database" db/WelnoZo.sql >/dev/null & sql=$!
python3 -m http.server 8766 --bind 127.0.0.1 --directory stubs/Update >/dev/null 2>&1 & web=$!
trap 'kill $sql $web 2>/dev/null; rm -f "$database"' EXIT
for port in 14331 8766; do
    until (echo >/dev/tcp/127.0.0.1/$port) 2>/dev/null; do sleep 0.2; done
done
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
log=$(mktemp)
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x800x24" mono "$runner" tests/WelnoZo.Tests/bin/Debug/net48/WelnoZo.Tests.exe -noshadow -noappdomain -parallel none "$@" >"$log" 2>&1 || true
cat "$log"
summary=$(grep -E "Total: [0-9]+" "$log" | tail -1)
total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$summary")
failed=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$summary")
errors=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$summary")
skipped=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$summary")
failed=$(( ${failed:-1} + ${errors:-0} ))
echo "$(( ${total:-0} - failed - ${skipped:-0} )) passed, $failed failed"
[ -n "$summary" ] && [ "$failed" -eq 0 ]
