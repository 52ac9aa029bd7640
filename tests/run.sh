#!/usr/bin/env bash
# Builds every project and runs all tests under Mono inside Xvfb, then prints "N passed, N failed".
set -u
cd "$(dirname "$0")/.." || exit 2
dotnet build Designer.sln -nologo -v q || exit 1
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
runner="$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
export MONO_IOMAP=all
log=$(mktemp)
timeout 1200 xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" tests/*/bin/Debug/net48/*.Tests.dll -noshadow -appdomains denied 2>&1 | tee "$log"
rc=${PIPESTATUS[0]}
total=$(grep -oE 'Total: +[0-9]+' "$log" | awk '{s += $2} END {print s + 0}')
failed=$(grep -oE '(Failed|Errors): +[0-9]+' "$log" | awk '{s += $2} END {print s + 0}')
echo "$((total - failed)) passed, $failed failed"
rm -f "$log"
[ "$rc" = 0 ] && [ "$failed" = 0 ] && [ "$total" -gt 0 ]
