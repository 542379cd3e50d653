#!/bin/bash
# Builds everything and runs all tests under Mono (the tests need an X display in DISPLAY).
set -o pipefail
cd "$(dirname "$0")"
gcc -shared -fPIC -O2 -o stubs/ftd2xx/libftd2xx.so stubs/ftd2xx/ftd2xx.c || exit 1
dotnet build All.slnx || exit 1
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
out=$(mktemp)
tests=$(ls */tests/bin/Debug/net48/*.Tests.dll)
MONO_IOMAP=all mono "$packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" $tests -parallel none -noshadow | tee "$out"
status=$?
grep -o 'Total: *[0-9]*, Errors: *[0-9]*, Failed: *[0-9]*, Skipped: *[0-9]*' "$out" |
    awk -F'[:, ]+' '{ p += $2 - $4 - $6 - $8; f += $4 + $6 } END { print p + 0 " passed, " f + 0 " failed" }'
exit $status
